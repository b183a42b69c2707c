' Builds the licence comparison grid on the main point-of-sale form. The routine first writes the
' values returned by ObtenerPrecioBasico and ObtenerPrecioCompleto into the headers of the columns
' named "1anobasico" and "1anocompleto". It then appends one row per feature, each with a label
' and up to three values. Styling is applied by fixed row index, so the routine relies on the grid
' being empty when it starts, and each further call appends the whole list again.
Imports ConexionBBDD.Conexion
Namespace Inicio
Partial Public Class frm_PrincipalTPV
    Inherits Form

    ''' <summary>
    ''' Both named columns must already exist on gridTiposLicencia before this runs. Each added
    ''' row's first value is the feature label.
    ''' </summary>
    Private Sub TiposLicencias()

        'En esta comprobación se coloca en el caption el precio de la licencia
        Dim preciobasico As Double = ObtenerPrecioBasico()
        ' The prices are read once here and used only for the two headers; no row cell shows them.
        Dim preciocompleto As Double = ObtenerPrecioCompleto()


        ' Not binds more loosely than the comparisons, which run left to right, so this reads Not
        ' ((preciobasico >= 0) = False), which is simply preciobasico >= 0. Zero still shows a
        ' price, while a negative value or NaN leaves the header blank.
        If Not preciobasico >= 0 = False Then

            ' The & operator formats the Double with the current culture, so 49.5 becomes "49,5€"
            ' under a Spanish locale, with no rounding or fixed decimals applied.
            gridTiposLicencia.Columns("1anobasico").HeaderText = preciobasico & "€"   'EDITABLE PARA PONER PRECIO
        Else
            gridTiposLicencia.Columns("1anobasico").HeaderText = ""
        End If
        ' Same test as for the basic price, applied independently, so one header can show a price
        ' while the other stays blank.
        If Not preciocompleto >= 0 = False Then

            gridTiposLicencia.Columns("1anocompleto").HeaderText = preciocompleto & "€"   'EDITABLE PARA PONER PRECIO
        Else
            gridTiposLicencia.Columns("1anocompleto").HeaderText = ""
        End If

        ' Labels without a leading space are section titles; the leading space on later labels
        ' indents them as sub-items under the last title.
        gridTiposLicencia.Rows.Add("ENVIOS Y MENSAJERÍA", "", "", "")
        ' Index 0 is this title row only when the grid was empty beforehand; with leftover rows,
        ' the colour and font would land on the old first row instead.
        gridTiposLicencia.Rows(0).DefaultCellStyle.BackColor = SeparacionH1.BackColor 'color de lo seleccionado en el formulario principal (azul en disenho)

        ' Only rows 0 to 2 get an explicit font. Every later row, including the payroll and
        ' fixed-assets titles, keeps the grid's default cell style.
        gridTiposLicencia.Rows(0).DefaultCellStyle.Font = New Font("Segoe UI", 11)
        gridTiposLicencia.Rows.Add(" Envíos SMS", "", "", "")
        gridTiposLicencia.Rows(1).DefaultCellStyle.Font = New Font("Segoe UI", 10, FontStyle.Bold)
        gridTiposLicencia.Rows.Add(" Envíos Correo Electrónico", "CONSULTAR", "-", "-")
        gridTiposLicencia.Rows(2).DefaultCellStyle.Font = New Font("Segoe UI", 10, FontStyle.Bold)
        gridTiposLicencia.Rows.Add(" Envíos por WhatsApp", "-", "-", "-")
        gridTiposLicencia.Rows.Add(" Mensajería Instantánea", "-", "-", "-")
        gridTiposLicencia.Rows.Add("MÓDULO DE NÓMINAS", "", "", "")
        gridTiposLicencia.Rows.Add(" Número de Empleados", "-", "-", "-")
        gridTiposLicencia.Rows.Add(" Envío de Nóminas", "-", "-", "-")
        gridTiposLicencia.Rows.Add("MÓDULO DE INMOVILIZADO", "", "-", "-")
        gridTiposLicencia.Rows.Add(" Bienes a Depreciar", "-", "-", "-")


        gridTiposLicencia.Rows.Add(" Tablet", "", "", "")
        gridTiposLicencia.Rows.Add(" Envío a Domicilio", "1", "1", "-")
        gridTiposLicencia.Rows.Add(" Envío a Domicilio Suminsitros a Hostelería", "-", "-", "-")
        gridTiposLicencia.Rows.Add(" Envío a Domicilio Albaranes", "-", "-", "-")
        gridTiposLicencia.Rows.Add(" Venta a Domicilio Directa", "-", "-", "-")

        gridTiposLicencia.Rows.Add(" Tienda Online", "1", "1", "-")
        gridTiposLicencia.Rows.Add(" Envío a Domicilio", "-", "-", "-")

        gridTiposLicencia.Rows.Add(" Tienda Online", "-", "-", "-")

        gridTiposLicencia.Rows.Add(" Nº notificaciones por Correo Electrónico", "-", "-", "-")

        gridTiposLicencia.Rows.Add(" Notificaciones", "-", "-", "-")

        ' Value cells are display strings such as "ILIMITADO" or "Si", not numbers to be parsed.
        gridTiposLicencia.Rows.Add(" Nº ComerciaPlus Notificaciones", "1", "1", "ILIMITADO")


        gridTiposLicencia.Rows.Add(" Multiempresa", "1", "1", "-")
        gridTiposLicencia.Rows.Add(" Número de Empresas", "-", "-", "-")
        gridTiposLicencia.Rows.Add(" Bloqueo de Asientos", "-", "-", "-")
        gridTiposLicencia.Rows.Add(" Número Buzones Videoconferencia", "-", "-", "-")
        gridTiposLicencia.Rows.Add(" Multialmacén", "-", "-", "-")
        gridTiposLicencia.Rows.Add(" Número de Almacenes", "-", "-", "-")

        gridTiposLicencia.Rows.Add(" Número de Usuarios", "Ilimitados", "Ilimitados", "ILIMITADOS")

        gridTiposLicencia.Rows.Add(" Multipuesto", "1", "1", "2")
        gridTiposLicencia.Rows.Add(" Número de Puestos", "-", "-", "-")

        gridTiposLicencia.Rows.Add(" Multicliente", "2", "2", "-")
        gridTiposLicencia.Rows.Add(" Nº Clientes", "-", "-", "-")

        gridTiposLicencia.Rows.Add(" Versión Clínicas", "-", "-", "ILIMITADOS")
        gridTiposLicencia.Rows.Add(" Soporte Atención Primaria", "", "", "Si")
        gridTiposLicencia.Rows.Add(" Soporte Facturación de Servicios Médicos", "", "", "Si")
        gridTiposLicencia.Rows.Add(" Número de Sucursales", "-", "-", "-")

        gridTiposLicencia.Rows.Add(" Salud Digital Especialidades Médicas", "-", "-", "18")
        gridTiposLicencia.Rows.Add(" Salud Digital Historial Clínico", "-", "-", "-")
        gridTiposLicencia.Rows.Add(" Creador de Planes Médicos", "", "", "No")

        gridTiposLicencia.Rows.Add(" Versión Peluquería", "-", "-", "Si")
        gridTiposLicencia.Rows.Add(" Soporte servicios entre Horas en Agenda", "", "-", "-")


        gridTiposLicencia.Rows.Add(" Versión Cine / Teatro", "-", "-", "Si")
        gridTiposLicencia.Rows.Add(" Número de Salas", "-", "-", "Ilimitado")
        gridTiposLicencia.Rows.Add(" Diseño de Butacas", "-", "-", "Si")

        gridTiposLicencia.Rows.Add(" Versión Asesorías", "-", "-", "-")
        gridTiposLicencia.Rows.Add(" Versión Cartas", "-", "-", "Si")
        gridTiposLicencia.Rows.Add(" Creador de Platos", "-", "-", "-")

        gridTiposLicencia.Rows.Add(" Versión Textil", "-", "-", "Si")

        gridTiposLicencia.Rows.Add(" Versión TPV Táctil", "-", "-", "Si")

        gridTiposLicencia.Rows.Add(" Módulo de Importadores", "-", "-", "Si")
        gridTiposLicencia.Rows.Add(" Presupuestos por Proyectos", "-", "-", "Si")


        gridTiposLicencia.Rows.Add(" Varifactu ", "-", "-", "Si")

        gridTiposLicencia.Rows.Add(" Devoluciones Automáticas Correos", "-", "-", "Si")


        'ComerciaPLUS móvil
#Region "ComerciaPLUS Móvil"


        ' With a single value, only the label cell is filled and the other three stay empty,
        ' opening the mobile-app block.
        gridTiposLicencia.Rows.Add(" ComerciaPLUS Móvil")

        ' The mobile rows reuse earlier labels such as "Número de Usuarios" and "Escandallos", so
        ' a row is identified by its position in this sequence, not by its label.
        gridTiposLicencia.Rows.Add(" Agenda", "1", "1", "-")
        gridTiposLicencia.Rows.Add(" Número de Usuarios", "1", "1", "Ilimitado")
        gridTiposLicencia.Rows.Add(" Confirmaciones Citas por Correo", "-", "-", "Si")
        gridTiposLicencia.Rows.Add(" Confirmaciones Citas por SMS", "-", "-", "-")
        gridTiposLicencia.Rows.Add(" Marketing Correo", "-", "-", "-")
        gridTiposLicencia.Rows.Add(" Marketing SMS", "-", "-", "-")


        gridTiposLicencia.Rows.Add(" Servicio Técnico", "1", "1", "Si")
        gridTiposLicencia.Rows.Add(" Número de Usuarios", "1", "1", "Ilimitado")
        gridTiposLicencia.Rows.Add(" Número de Albaranes/mes", "-", "-", "Ilimitado")

        gridTiposLicencia.Rows.Add(" Clínicas PRO", "1", "1", "Si")
        gridTiposLicencia.Rows.Add(" Soporte Atención Primaria", "-", "-", "Si")
        gridTiposLicencia.Rows.Add(" Soporte Facturación Servicios Médicos", "-", "-", "-")
        gridTiposLicencia.Rows.Add(" Número de Pacientes", "-", "-", "Ilimitados")

        gridTiposLicencia.Rows.Add(" Comedores PRO", "1", "1", "Si")
        gridTiposLicencia.Rows.Add(" Recogidas / Entregas por Minutos", "-", "-", "Si")
        gridTiposLicencia.Rows.Add(" Escandallos", "-", "-", "Si")
        gridTiposLicencia.Rows.Add(" Pedidos", "-", "-", "Ilimitados")
        gridTiposLicencia.Rows.Add(" Creador de Dietas", "-", "-", "Si")
        gridTiposLicencia.Rows.Add(" Control de Pagos en Comida / Bebida", "-", "-", "Si")

        ' Rows appear in the order of these Add calls, so a new feature goes at the point in the
        ' list where it should be displayed.
        gridTiposLicencia.Rows.Add(" Hostelería PRO", "1", "1", "Si")
        gridTiposLicencia.Rows.Add(" Cartas y Platos", "-", "-", "Si")
        gridTiposLicencia.Rows.Add(" Escandallos", "-", "-", "Si")
        gridTiposLicencia.Rows.Add(" Listados Recolocación de Pedidos", "-", "-", "Si")
        gridTiposLicencia.Rows.Add(" ¿ Cuánta gente tiene el local ? ", "-", "-", "Si")
        gridTiposLicencia.Rows.Add(" Sugerencias Pedidos Anteriores", "-", "-", "Si")
        gridTiposLicencia.Rows.Add(" Gráficos de Picos", "-", "-", "Si")

#End Region


    End Sub


End Class
End Namespace
