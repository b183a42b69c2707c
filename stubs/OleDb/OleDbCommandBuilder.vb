' Stand-in for System.Data.OleDb.OleDbCommandBuilder (Access engine): makes the INSERT/UPDATE/DELETE of an OleDbDataAdapter from its SELECT, with "?" markers.
Imports System.Data.Common

Namespace System.Data.OleDb

    Public NotInheritable Class OleDbCommandBuilder
        Inherits DbCommandBuilder

        Public Sub New()
            QuotePrefix = "["
            QuoteSuffix = "]"
        End Sub

        Public Sub New(adapter As OleDbDataAdapter)
            Me.New()
            DataAdapter = adapter
        End Sub

        Public Shadows Function GetInsertCommand(useColumnsForParameterNames As Boolean) As OleDbCommand
            Return DirectCast(MyBase.GetInsertCommand(useColumnsForParameterNames), OleDbCommand)
        End Function

        ' SQLite takes each value's own type, so nothing is copied from the schema row.
        Protected Overrides Sub ApplyParameterInfo(parameter As DbParameter, row As DataRow, statementType As StatementType, whereClause As Boolean)
        End Sub

        Protected Overrides Function GetParameterName(parameterOrdinal As Integer) As String
            Return "p" & parameterOrdinal
        End Function

        Protected Overrides Function GetParameterName(parameterName As String) As String
            Return "@" & parameterName
        End Function

        Protected Overrides Function GetParameterPlaceholder(parameterOrdinal As Integer) As String
            Return "?"
        End Function

        ' Called once with the adapter being left and once with the adapter being taken.
        Protected Overrides Sub SetRowUpdatingHandler(adapter As DbDataAdapter)
            Dim adaptador As OleDbDataAdapter = DirectCast(adapter, OleDbDataAdapter)
            If adaptador Is DataAdapter Then
                RemoveHandler adaptador.ActualizandoFila, AddressOf AlActualizarFila
            Else
                AddHandler adaptador.ActualizandoFila, AddressOf AlActualizarFila
            End If
        End Sub

        Private Sub AlActualizarFila(sender As Object, e As RowUpdatingEventArgs)
            RowUpdatingHandler(e)
        End Sub

    End Class

End Namespace
