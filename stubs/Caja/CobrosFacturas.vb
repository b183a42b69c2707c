' Stand-in for the suite's Caja.CobrosFacturas module: the names of the `presentacion` table (first-run settings), quoting helpers, the shared settings object and the till windows whose fields the first-run form reads.
Namespace Caja
    Public Module CobrosFacturas
        Public Const DB_TABLE_PRESENTACION As String = "presentacion"

        ' Columns of the presentacion table.
        Public Const DB_PRESENTACION_ID_EMPRESA As String = "Id_Empresa"
        Public Const DB_PRESENTACION_NOMBRE_EMPRESA As String = "Nombre_Empresa"
        Public Const DB_PRESENTACION_IMPUESTO_UNICO As String = "Impuesto_Unico"
        Public Const DB_PRESENTACION_DESCUENTO_PRODUCTOS As String = "Descuento_Productos"
        Public Const DB_PRESENTACION_TIPO_IVA As String = "Tipo_Iva"
        Public Const DB_PRESENTACION_IMPUESTO_TPVS As String = "Impuesto_Tpvs"
        Public Const DB_PRESENTACION_MONEDA As String = "Moneda"
        Public Const DB_PRESENTACION_CADUCIDAD_COBROS_WEB As String = "Caducidad_Cobros_Web"
        Public Const DB_PRESENTACION_RETARDO_COBROS_WEB As String = "Retardo_Cobros_Web"
        Public Const DB_PRESENTACION_TELEFONO_EMPRESA As String = "Telefono_Empresa"
        Public Const DB_PRESENTACION_PAIS As String = "Pais"
        Public Const DB_PRESENTACION_SECTOR_DESCARGA As String = "Sector_Descarga"
        Public Const DB_PRESENTACION_CLINICAS As String = "Clinicas"
        Public Const DB_PRESENTACION_USAR_VARIOS_TPVS As String = "Usar_Varios_Tpvs"
        Public Const DB_PRESENTACION_USAR_TALLAS_COLORES As String = "Usar_Tallas_Colores"
        Public Const DB_PRESENTACION_PISTAS_DIGITALES As String = "Pistas_Digitales"
        Public Const DB_PRESENTACION_COBROS_WEB As String = "Cobros_Web"
        Public Const DB_PRESENTACION_CARPETA_IMAGENES As String = "Carpeta_Imagenes"
        Public Const DB_PRESENTACION_CARPETA_CV_TRABAJOS As String = "Carpeta_Cv_Trabajos"
        Public Const DB_PRESENTACION_RESOLVER_ALBARANES As String = "Resolver_Albaranes"
        Public Const DB_PRESENTACION_FACTURADOR_POR_DEFECTO As String = "Facturador_Por_Defecto"

        ''' <summary>The column name for a DB_PRESENTACION_* key (the keys are the column names).</summary>
        Public Function CAMPOS_BD(clave As String) As String
            Return clave
        End Function

        Public Function Comillas() As String
            Return "'"
        End Function

        ''' <summary>The text with each single quote doubled, for use inside a quoted SQL string.</summary>
        Public Function Comillas_campos_string_bd(texto As String) As String
            Return texto.Replace("'", "''")
        End Function

        ' The flag the Insert/Delete_BD_Local calls take for the presentacion table.
        Public Class PresentacionActiva
            Public Const Activa As Boolean = True
        End Class

        ' The program's shared settings, at the values of a first run.
        Public Class DatosGlobales
            Public IdEmpresa As Integer = 0
            Public Impuesto_Unico As Boolean = False
            Public Descuento_Productos As Boolean = False
            Public Impuesto As Double = 0
            Public Aplicar_Impuestos_TPV As Boolean = False
            Public Moneda As String = ""
            Public Cobros_Web_Mover_Caducidad As Boolean = False
            Public Cobros_Web_Retardo As Integer = 0
            Public Telefono_Empresa_Secundario As String = ""
            Public Presentacion_Clinicas As Boolean = False
            Public Varios_Tpvs As Boolean = False
            Public Tallas_Colores As Boolean = False
            Public Pistas_Digitales As Boolean = False
            Public Cobros_Web As Boolean = False
            Public Resolver_Albaranes As Boolean = False
        End Class

        Public ObjGlobal As New DatosGlobales

        ' Till windows read by the first-run form, each kept as one shared instance like a default form instance.
        Public Class VentanaCarpeta
            Inherits Form
            Public ReadOnly txtCarpeta As New TextBox With {.Dock = DockStyle.Top}

            Public Sub New(titulo As String)
                Text = titulo
                Controls.Add(txtCarpeta)
            End Sub
        End Class

        Public Class VentanaFacturar
            Inherits Form
            Public ReadOnly cbFacturarDefecto As New ComboBox With {.Dock = DockStyle.Top, .DropDownStyle = ComboBoxStyle.DropDownList}

            Public Sub New()
                Text = "frm_Configuracion_Facturar"
                Controls.Add(cbFacturarDefecto)
            End Sub
        End Class

        Private _imagen As VentanaCarpeta
        Private _trabajos As VentanaCarpeta
        Private _facturar As VentanaFacturar

        Public ReadOnly Property frm_PrincipalImagen As VentanaCarpeta
            Get
                If _imagen Is Nothing OrElse _imagen.IsDisposed Then _imagen = New VentanaCarpeta("frm_PrincipalImagen")
                Return _imagen
            End Get
        End Property

        Public ReadOnly Property frm_PrincipalTrabajos As VentanaCarpeta
            Get
                If _trabajos Is Nothing OrElse _trabajos.IsDisposed Then _trabajos = New VentanaCarpeta("frm_PrincipalTrabajos")
                Return _trabajos
            End Get
        End Property

        Public ReadOnly Property frm_Configuracion_Facturar As VentanaFacturar
            Get
                If _facturar Is Nothing OrElse _facturar.IsDisposed Then _facturar = New VentanaFacturar()
                Return _facturar
            End Get
        End Property
    End Module
End Namespace
