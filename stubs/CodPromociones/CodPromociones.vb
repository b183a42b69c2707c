' Stand-in for the suite's CodPromociones library (promotions served by the maker): there is no promotion service here, so no promotion is ever active and there is nothing to show or remove.
Imports System.Data.OleDb

Namespace CodPromociones
    Public Class ComprobarPromocion
        Public Sub New(conexion As OleDbConnection, disco As String, idMaquina As String, idPromocion As String)
        End Sub

        Public ReadOnly Property HayPromocionActiva As Boolean
            Get
                Return False
            End Get
        End Property

        Public Function EsDiaPromocion(fecha As Date) As Boolean
            Return False
        End Function

        Public Sub MostrarPromocion(posicion As Point, tamano As Size)
        End Sub

        Public Sub BorrarPromocion()
        End Sub
    End Class
End Namespace
