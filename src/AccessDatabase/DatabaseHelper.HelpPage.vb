' Picks a help-page string by reading a key string from StringTable and translating it through a
' fixed table of key-to-result pairs. Every string, keys and results alike, comes from
' StringTable.ReadPrefixedString by numeric index, so the mapping lives entirely in the index
' pairs below. Many different keys share one result, so the forty cases fold down to nine distinct
' result indexes.
Namespace AccessDatabase
Partial Module DatabaseHelper

    ''' <summary>
    ''' Takes no arguments and keeps no state, so any input variation can only come from what
    ''' StringTable returns for the indexes used here.
    ''' </summary>
    Friend Function GetHelpPage() As String
        ' The key is fetched from index 732, and that same index reappears as a case label further
        ' down.
        Dim value As String = StringTable.ReadPrefixedString(732)
        ' Case labels are tried top to bottom and the first equal string wins, so when two labels
        ' read to the same text, only the earlier one is ever used. Comparison follows the file's
        ' Option Compare setting. Each label makes its own ReadPrefixedString call, so an
        ' unmatched key costs forty lookups.
        Select Case value
            ' Each arm replaces the key with a result string read from a different index. Arms
            ' that list the same result index, such as 168734 here and at 23985, 24179 and 24106,
            ' all yield that one result.
            Case StringTable.ReadPrefixedString(23908)
                value = StringTable.ReadPrefixedString(168734)
            Case StringTable.ReadPrefixedString(2037)
                value = StringTable.ReadPrefixedString(168767)
            Case StringTable.ReadPrefixedString(23723)
                value = StringTable.ReadPrefixedString(168814)
            Case StringTable.ReadPrefixedString(23605)
                value = StringTable.ReadPrefixedString(168814)
            Case StringTable.ReadPrefixedString(3960)
                value = StringTable.ReadPrefixedString(168767)
            Case StringTable.ReadPrefixedString(23985)
                value = StringTable.ReadPrefixedString(168734)
            Case StringTable.ReadPrefixedString(3985)
                value = StringTable.ReadPrefixedString(168767)
            Case StringTable.ReadPrefixedString(23672)
                value = StringTable.ReadPrefixedString(168814)
            Case StringTable.ReadPrefixedString(24179)
                value = StringTable.ReadPrefixedString(168734)
            Case StringTable.ReadPrefixedString(24039)
                value = StringTable.ReadPrefixedString(168814)
            Case StringTable.ReadPrefixedString(38600)
                value = StringTable.ReadPrefixedString(168767)
            Case StringTable.ReadPrefixedString(23829)
                value = StringTable.ReadPrefixedString(168767)
            Case StringTable.ReadPrefixedString(24106)
                value = StringTable.ReadPrefixedString(168734)
            Case StringTable.ReadPrefixedString(23935)
                value = StringTable.ReadPrefixedString(168853)
            Case StringTable.ReadPrefixedString(23750)
                value = StringTable.ReadPrefixedString(168892)
            Case StringTable.ReadPrefixedString(23628)
                value = StringTable.ReadPrefixedString(168892)
            Case StringTable.ReadPrefixedString(3896)
                value = StringTable.ReadPrefixedString(168937)
            Case StringTable.ReadPrefixedString(24010)
                value = StringTable.ReadPrefixedString(168853)
            Case StringTable.ReadPrefixedString(3925)
                value = StringTable.ReadPrefixedString(168937)
            ' If ReadPrefixedString(732) yields the same text on both calls, this label matches
            ' the key and the result comes from index 168892. That holds unless one of the twenty
            ' earlier labels reads to the same text.
            Case StringTable.ReadPrefixedString(732)
                value = StringTable.ReadPrefixedString(168892)
            Case StringTable.ReadPrefixedString(24215)
                value = StringTable.ReadPrefixedString(168853)
            Case StringTable.ReadPrefixedString(24079)
                value = StringTable.ReadPrefixedString(168892)
            Case StringTable.ReadPrefixedString(38627)
                value = StringTable.ReadPrefixedString(168937)
            Case StringTable.ReadPrefixedString(23856)
                value = StringTable.ReadPrefixedString(168937)
            Case StringTable.ReadPrefixedString(24150)
                value = StringTable.ReadPrefixedString(168853)
            Case StringTable.ReadPrefixedString(38583)
                value = StringTable.ReadPrefixedString(168892)
            Case StringTable.ReadPrefixedString(23802)
                value = StringTable.ReadPrefixedString(168937)
            ' From here down, the arms map only to 168990, 169039 or 169096, none of which appear
            ' in the arms above.
            Case StringTable.ReadPrefixedString(23702)
                value = StringTable.ReadPrefixedString(168990)
            Case StringTable.ReadPrefixedString(23588)
                value = StringTable.ReadPrefixedString(168990)
            Case StringTable.ReadPrefixedString(23695)
                value = StringTable.ReadPrefixedString(168990)
            Case StringTable.ReadPrefixedString(23655)
                value = StringTable.ReadPrefixedString(168990)
            Case StringTable.ReadPrefixedString(23781)
                value = StringTable.ReadPrefixedString(169039)
            Case StringTable.ReadPrefixedString(4035)
                value = StringTable.ReadPrefixedString(169039)
            Case StringTable.ReadPrefixedString(23966)
                value = StringTable.ReadPrefixedString(169096)
            Case StringTable.ReadPrefixedString(23887)
                value = StringTable.ReadPrefixedString(169096)
            Case StringTable.ReadPrefixedString(4016)
                value = StringTable.ReadPrefixedString(169039)
            Case StringTable.ReadPrefixedString(24200)
                value = StringTable.ReadPrefixedString(169096)
            Case StringTable.ReadPrefixedString(24062)
                value = StringTable.ReadPrefixedString(168990)
            Case StringTable.ReadPrefixedString(24131)
                value = StringTable.ReadPrefixedString(169096)
            ' Index 31057 is the last label tried and maps to 169039.
            Case StringTable.ReadPrefixedString(31057)
                value = StringTable.ReadPrefixedString(169039)
        End Select
        ' With no Case Else, a key that matches no label comes back unchanged as the raw string
        ' from index 732.
        Return value
    End Function

End Module
End Namespace
