' Creates one new Opciones record from the form's fields, then writes SitioDescarga onto Opciones
' rows. An OleDbDataAdapter on SqlOpcionesVacia supplies an empty table with the column schema,
' and an OleDbCommandBuilder derives its INSERT. One DataRow is filled and sent by Update. Two
' UPDATE statements then run through ConexionBD on the same _connection.
Imports System.Data.OleDb

Imports Utilidades
Namespace Inicio
Partial Public Class frm_Presentacion
    Inherits System.Windows.Forms.Form

    Public Sub CrearOpciones()

        'Como sólo se va a grabar un registro, usamos de partida un "DataTable" vacío:
        Dim da As New OleDbDataAdapter(SqlOpcionesVacia, _connection)
        Dim cb As New OleDbCommandBuilder(da)
        Dim dtOpciones As New DataTable
        ' The Boolean from FunUsarNombresColumnas decides whether the generated INSERT names its
        ' parameters after the columns or positionally.
        da.InsertCommand = cb.GetInsertCommand(FunUsarNombresColumnas)
        ' Fill takes the column set from SqlOpcionesVacia, and each rw("...") below throws if the query does
        ' not return that column.
        da.Fill(dtOpciones)
        ' Builds a multi-line text block with CRLF breaks from the name, the email and fixed
        ' consent wording; it ends up in the Dni column.
        Dim correo As String = txt_Nombre.Text & Chr(13) & Chr(10)
        correo &= txt_Nombre.Text & Chr(13) & Chr(10)
        correo &= "Email de contacto: " & txt_Email.Text & Chr(13) & Chr(10)
        correo &= Chr(13) & Chr(10)
        correo &= "Deseo ser informado de las Novedades de SyroTra 4x4 y Ofertas/Eventos con un Descuento Importante" & Chr(13) & Chr(10)
        correo &= Chr(13) & Chr(10)
        correo &= Chr(13) & Chr(10)
        correo &= "Los Datos aportados tienen el uso exclusivo del destinatario, en cumplimiento de la normativa vigente" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        ' NewRow only gives the row the table's schema; it is not part of dtOpciones until
        ' Rows.Add below.
        Dim rw As DataRow = dtOpciones.NewRow()
        'Establecemos valores para los campos del nuevo registro:
        rw("Usuario") = txt_Nombre.Text
        rw("Buscar_Actualizacion") = True
        rw("Icono_Voz") = ""
        rw("Voz_Activada") = ""
        rw("Tipo_Voz") = ""
        rw("Velocidad_Voz") = ""
        rw("Moneda") = cbMoneda.Text
        rw("Comodin") = True
        ' StockNeg and Reloj come from helper functions; every other field is a literal or a form
        ' value.
        rw("StockNeg") = FunPermitirStocksNegativos()
        rw("NoRepeTicket") = "0"
        rw("Reloj") = FunVerRelojCaja()
        rw("Reloj_Fuente") = False
        rw("Reloj_Fuente_Size") = 12
        rw("Ratoncito") = 0
        rw("LimitarContabilidad") = True
        rw("Grafico") = False
        rw("VuelcaForm") = "014"
        rw("Mostrar_Color") = "A"
        ' Stored as a short date string, so the text format follows the current culture.
        rw("Creado_Usario") = Date.Now.ToShortDateString
        rw("Mostrar_Caja") = True
        rw("Mostrar_TecladoT") = True
        rw("Email") = txt_Email.Text
        rw("Img_Beta") = False
        rw("SMS_Apellidos") = ""
        rw("SMS_Nombre") = ""
        rw("Correo") = "CLIENTE HA ELEGIDO RECIBIR INFORMACION SYROTRA 4x4 PROMOCIONES"
        rw("Apellidos") = ""
        rw("Dni") = correo
        rw("Provincia") = False
        rw("PoblaC") = 0
        rw("CP") = 1
        rw("Correo_Fiscal") = False
        rw("Poblacion_Fiscal") = 1
        rw("Email_Fiscal") = 0
        rw("PasPor") = False
        rw("FechaPas") = Date.Now.ToShortDateString
        rw("CodAutoPas") = True
        rw("Control") = False
        rw("Actualizacion") = "Pendiente"
        rw("NoLimiteTurnos") = True
        rw("CBCAJA_TEXTIL") = True
        ' Adding the row marks it Added, which is what makes Update run the generated INSERT for
        ' it.
        dtOpciones.Rows.Add(rw)

        'Y actualizamos el "DataAdapter" que de paso actualiza el "DataTable":
        da.Update(dtOpciones)

        Dim BD As New ConexionBD(_connection) 'Conexión desde Utilidades

        lblSitioDescarga.Text = "88Mg=="
        ' The label holds the value being written, and Replace doubles single quotes so it stays a
        ' valid SQL string literal.
        BD.GrabacionBD("UPDATE Opciones SET SitioDescarga = '" & lblSitioDescarga.Text.Replace("'", "''") & "' WHERE Nombre ='SyroTra 4x4';")
        ' Repeats the update for the row whose Nombre matches FunCajaTextil's result, escaped the
        ' same way.
        BD.GrabacionBD("UPDATE Opciones SET SitioDescarga = '" & lblSitioDescarga.Text.Replace("'", "''") & "' WHERE Nombre ='" & FunCajaTextil().Replace("'", "''") & "';")

    End Sub
End Class
End Namespace
