Public Module IxdeViaMasterControlador

    ' This machine's id as the program holds it: disk id followed by processor id.
    Public ReadOnly Property MiSerialMaster As String
        Get
            Return AccessDatabase.DatabaseHelper.BackupDirectory & AccessDatabase.DatabaseHelper.BackupFileName
        End Get
    End Property

    Public Function SelectSQL(ByVal campos As String, ByVal tabla As String, Optional ByVal condicion As String = "") As String
        SelectSQL = "SELECT " & campos & " FROM " & tabla
        If condicion <> "" Then SelectSQL &= " WHERE " & condicion
    End Function

End Module
