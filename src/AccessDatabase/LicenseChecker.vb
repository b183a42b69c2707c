Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Namespace AccessDatabase
''' <summary>
''' Each instance is bound to one product, connection, company and login, which the constructor
''' fixes. CheckLicense runs a fixed sequence of checks. Each check asks the database or the file
''' system and may then write license rows for two roles through the Utilidades.ConexionBD wrapper.
''' After the writes, the first role's row is exported to a per-product status file that
''' LoadLicenseFile can later read back. The other Friend and Public members are separate entry
''' points that work on the same fields.
''' </summary>
Friend Class LicenseChecker
    Private Const CodeAlphabet1 As String = "ZWTNMABCKL"
    Private Const CodeAlphabet2 As String = "NQPADSMT2B"
    Dim productName As String
    ''' <summary>
    ''' All queries and writes go through this wrapper, except in IsScheduledCheckDue and
    ''' GetStoredStatus, which fill a DataTable straight from the raw connection with an
    ''' OleDbDataAdapter.
    ''' </summary>
    Dim database As Utilidades.ConexionBD
    ''' <summary>
    ''' Set only in the constructor. It is read by SaveStatusFile, ShouldLoadStatusFile,
    ''' StatusFileHasData and LoadLicenseFile, so every instance always exports to and imports from
    ''' one file chosen by its product name.
    ''' </summary>
    Dim statusFilePath As String
    Dim companyCode As String
    Dim userLogin As String
    Dim connection As OleDbConnection
    ''' <summary>
    ''' Supplies the license type (ObtenerTipoLic), the date check (ComprobarFechas) and the Crypt
    ''' routine that BuildPassword applies three times.
    ''' </summary>
    Dim utilities As Utilidades.Utilidades1
    ''' <summary>
    ''' The integer read here becomes a Boolean under the usual VB rule, where any nonzero value is
    ''' True. LoadLicenseFile can overwrite it while it imports, and CheckLicense reads it right
    ''' after both imports to decide whether to export again.
    ''' </summary>
    Dim refreshAfterLoad As Boolean = PayloadReader.ReadInt32(38500)
    ''' <summary>
    ''' The order matters here: the ConexionBD wrapper must exist before Utilidades1 is built,
    ''' because Utilidades1 receives it. The status file path is built last and depends on
    ''' productName.
    ''' </summary>
    Public Sub New(ByVal product As String, ByVal dbConnection As OleDbConnection, ByVal company As String, ByVal login As String)
        productName = product
        connection = dbConnection
        database = New Utilidades.ConexionBD(connection)
        companyCode = company
        userLogin = login
        utilities = New Utilidades.Utilidades1(database, companyCode, userLogin, productName, DatabaseHelper.AppDirectory)
        ' The default path is the application directory, a fixed piece, a slice of the product
        ' name and a fixed suffix. String.Substring throws ArgumentOutOfRangeException when
        ' productName is shorter than the slice's start plus length, so a short product name fails
        ' here before the override checks below run.
        statusFilePath = DatabaseHelper.AppDirectory & StringTable.ReadPrefixedString(64509) & productName.Substring(PayloadReader.ReadInt32(38504), PayloadReader.ReadInt32(38508)) & StringTable.ReadPrefixedString(23455)
        ' An exact match on one of these product names replaces the default path with a fixed file
        ' name. The branches are tested in order and only the first match applies. A name that
        ' matches none keeps the path built above.
        If productName = StringTable.ReadPrefixedString(23908) Then
            statusFilePath = DatabaseHelper.AppDirectory & StringTable.ReadPrefixedString(64552)
        ElseIf productName = StringTable.ReadPrefixedString(23723) Then
            statusFilePath = DatabaseHelper.AppDirectory & StringTable.ReadPrefixedString(64613)
        ElseIf productName = StringTable.ReadPrefixedString(23605) Then
            statusFilePath = DatabaseHelper.AppDirectory & StringTable.ReadPrefixedString(64672)
        ElseIf productName = StringTable.ReadPrefixedString(3960) Then
            statusFilePath = DatabaseHelper.AppDirectory & StringTable.ReadPrefixedString(64731)
        ElseIf productName = StringTable.ReadPrefixedString(23985) Then
            statusFilePath = DatabaseHelper.AppDirectory & StringTable.ReadPrefixedString(64794)
        ElseIf productName = StringTable.ReadPrefixedString(3985) Then
            statusFilePath = DatabaseHelper.AppDirectory & StringTable.ReadPrefixedString(64857)
        ElseIf productName = StringTable.ReadPrefixedString(23672) Then
            statusFilePath = DatabaseHelper.AppDirectory & StringTable.ReadPrefixedString(64920)
        End If
    End Sub
    ''' <summary>
    ''' The stages run in a fixed order: export when a file and company data exist, import from the
    ''' file, network registration, reset, and finally activation for certain products. Each
    ''' predicate queries the current database when its stage is reached. Rows written by an earlier
    ''' stage can therefore change what a later predicate sees during the same call.
    ''' </summary>
    Friend Sub CheckLicense()
        If StatusFileHasData() Then
            ' The initial row is written for both roles before the export. SaveStatusFile only
            ' exports the first role's row, so the second role's row never reaches the file.
            WriteInitialRecord(StringTable.ReadPrefixedString(47801))
            WriteInitialRecord(StringTable.ReadPrefixedString(62265))
            SaveStatusFile()
        End If
        If ShouldLoadStatusFile() Then
            ' Both roles are filled from the same file. LoadLicenseFile decodes the file with the
            ' first role's alphabet and re-encodes each value for the role it is given, so one
            ' exported row can fill both roles.
            LoadLicenseFile(statusFilePath, StringTable.ReadPrefixedString(47801))
            LoadLicenseFile(statusFilePath, StringTable.ReadPrefixedString(62265))
            ' LoadLicenseFile sets this flag when the fourth line of the file matches a fixed
            ' marker. The export then runs again so the file reflects the row that was just
            ' written.
            If refreshAfterLoad Then
                SaveStatusFile()
            End If
        End If
        ' This path rebuilds the initial rows and then overwrites their expiry column with
        ' WriteExpiryRecord. The order matters: reversing it would let the insert's expiry value
        ' replace the shorter or longer one that WriteExpiryRecord sets.
        If NeedsNetworkRegistration() Then
            WriteInitialRecord(StringTable.ReadPrefixedString(47801))
            WriteInitialRecord(StringTable.ReadPrefixedString(62265))
            WriteExpiryRecord(StringTable.ReadPrefixedString(47801))
            WriteExpiryRecord(StringTable.ReadPrefixedString(62265))
            SaveStatusFile()
            ' The VB Or operator does not short-circuit, so both Contains calls always run. A
            ' Nothing productName would already have failed in the constructor.
            If productName.Contains(StringTable.ReadPrefixedString(2037)) Or
               productName.Contains(StringTable.ReadPrefixedString(3095)) Then
                ' The second checker shares the connection, company and login but has a different
                ' product name. Its constructor therefore computes its own status file path, and
                ' StartStandardTrial exports to that file, not to this one.
                Dim otherChecker As New LicenseChecker(StringTable.ReadPrefixedString(732), connection, companyCode, userLogin)
                otherChecker.StartStandardTrial()
            End If
        End If
        ' This stage uses the same missing-license test as the network stage. It differs only in
        ' how the local-database flag is matched, then it overwrites the expiry column using the
        ' reset day offset.
        If NeedsRegistrationReset() Then
            WriteInitialRecord(StringTable.ReadPrefixedString(47801))
            WriteInitialRecord(StringTable.ReadPrefixedString(62265))
            WriteResetRecord(StringTable.ReadPrefixedString(47801))
            WriteResetRecord(StringTable.ReadPrefixedString(62265))
            SaveStatusFile()
        End If
        ' Activation is considered only for products whose name contains one of the two marker
        ' strings. This is the same test that triggers the extra standard trial above.
        If productName.Contains(StringTable.ReadPrefixedString(2037)) Or
           productName.Contains(StringTable.ReadPrefixedString(3095)) Then
            Dim licenseType As String = utilities.ObtenerTipoLic()
            ' The Boolean is turned into 1 or 0 before the comparison. The branch runs only when
            ' that digit equals the stored integer, so whether local or network databases qualify
            ' depends on that stored value.
            If If(IsLocalDatabase(), 1, 0) = PayloadReader.ReadInt32(36252) Then
                ' In VB, And binds tighter than Or, so the date check joins only the third
                ' license-type comparison, and a match on either of the first two is enough by
                ' itself. Because Or and And do not short-circuit, CInt(licenseType) always runs,
                ' and a non-numeric license type throws InvalidCastException even when an earlier
                ' comparison already matched.
                If licenseType = StringTable.ReadPrefixedString(9105) Or licenseType = StringTable.ReadPrefixedString(11121) Or licenseType = StringTable.ReadPrefixedString(11174) _
                    And If(utilities.ComprobarFechas(CInt(licenseType)), 1, 0) = PayloadReader.ReadInt32(36280) Then
                    WriteActivationRecord(StringTable.ReadPrefixedString(47801))
                    WriteActivationRecord(StringTable.ReadPrefixedString(62265))
                    SaveStatusFile()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The result starts from a stored default. It changes only when the file-exists digit matches
    ''' a stored integer and HasCompanyData returns True. The stored values decide whether this
    ''' reports presence or absence of the file.
    ''' </summary>
    Private Function StatusFileHasData() As Boolean
        Dim result As Boolean = PayloadReader.ReadInt32(36284)
        If If(File.Exists(statusFilePath), 1, 0) = PayloadReader.ReadInt32(36288) Then
            If HasCompanyData() = True Then
                result = PayloadReader.ReadInt32(36292)
            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' Unlike StatusFileHasData, this compares File.Exists directly against True. The stored
    ''' defaults still decide what fileFound and the result start as, and what they become.
    ''' </summary>
    Private Function ShouldLoadStatusFile() As Boolean
        Dim fileFound As Boolean = PayloadReader.ReadInt32(36296)
        Dim result As Boolean = PayloadReader.ReadInt32(36300)
        If File.Exists(statusFilePath) = True Then
            fileFound = PayloadReader.ReadInt32(36304)
        End If
        ' HasCompanyData runs two database queries, so it is reached only after the file test has
        ' set fileFound.
        If fileFound = True Then
            If HasCompanyData() = True Then
                result = PayloadReader.ReadInt32(36308)
            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' This needs both a missing license row in either role table and a connection string that
    ''' contains the application directory, as tested by IsLocalDatabase.
    ''' </summary>
    Private Function NeedsNetworkRegistration() As Boolean
        Dim result As Boolean = PayloadReader.ReadInt32(36312)
        If IsLicenseMissing() = True Then
            If IsLocalDatabase() = True Then
                result = PayloadReader.ReadInt32(36316)
            End If
        End If
        Return result
    End Function
    Private Function NeedsRegistrationReset() As Boolean
        Dim result As Boolean = PayloadReader.ReadInt32(36320)
        If IsLicenseMissing() = True Then
            ' The Boolean is compared as a 1 or 0 digit against a stored integer. This lets the
            ' stage select the opposite database location from NeedsNetworkRegistration while
            ' sharing the missing-license condition.
            If If(IsLocalDatabase(), 1, 0) = PayloadReader.ReadInt32(36324) Then
                result = PayloadReader.ReadInt32(36328)
            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' The result takes one stored value when CheckNetworkRegistration returns True and keeps a
    ''' different stored default otherwise. The database outcome is mapped onto those two values.
    ''' </summary>
    Private Function IsNetworkLicenseRegistered() As Boolean
        Dim result As Boolean = PayloadReader.ReadInt32(36332)
        If CheckNetworkRegistration() = True Then
            result = PayloadReader.ReadInt32(36336)
        End If
        Return result
    End Function
    ''' <summary>
    ''' The license type is fetched fresh from Utilidades1 on each call and compared as text against
    ''' three fixed strings, so no numeric conversion happens here.
    ''' </summary>
    Private Function IsKnownLicenseType() As Boolean
        Dim result As Boolean = PayloadReader.ReadInt32(36340)
        Dim licenseType As String = utilities.ObtenerTipoLic()
        If licenseType = StringTable.ReadPrefixedString(11174) Or
       licenseType = StringTable.ReadPrefixedString(11207) Or
       licenseType = StringTable.ReadPrefixedString(10909) Then
            result = PayloadReader.ReadInt32(36368)
        End If
        Return result
    End Function

    ''' <summary>
    ''' The second query runs only when the first one's Read result, as a 1 or 0 digit, equals a
    ''' stored integer. The result changes only when the second query's Read digit matches another
    ''' stored integer.
    ''' </summary>
    Private Function HasCompanyData() As Boolean
        Dim result As Boolean = PayloadReader.ReadInt32(36372)
        Dim reader As DataTableReader
        reader = database.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(62282))
        If If(reader.Read, 1, 0) = PayloadReader.ReadInt32(36376) Then
            ' The reader variable is reused for the second query, so only the second result set is
            ' examined from here on.
            reader = database.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(62323))
            If If(reader.Read, 1, 0) = PayloadReader.ReadInt32(36380) Then
                result = PayloadReader.ReadInt32(36384)
            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' Company and login are encoded separately with each role's alphabet, because each role's
    ''' table stores them in its own encoding. The result changes from its stored default only when
    ''' neither table returns a row for the pair.
    ''' </summary>
    Private Function IsLicenseMissing() As Boolean
        Dim result As Boolean = PayloadReader.ReadInt32(36388)
        Dim adminCompany As String = EncodeField(companyCode, StringTable.ReadPrefixedString(47801)) 'CodEmpresa
        Dim adminLogin As String = EncodeField(userLogin, StringTable.ReadPrefixedString(47801)) 'login
        Dim supervisorCompany As String = EncodeField(companyCode, StringTable.ReadPrefixedString(62265)) 'CodEmpresa
        Dim supervisorLogin As String = EncodeField(userLogin, StringTable.ReadPrefixedString(62265)) 'login
        ' The encoded values are joined straight into the query text between fixed fragments. The
        ' lookup matches only if EncodeField yields exactly the stored form for this company and
        ' login.
        Dim reader = database.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(62368) & adminCompany & StringTable.ReadPrefixedString(62441) & adminLogin & StringTable.ReadPrefixedString(522))
        ' The empty Then branch means a row in the first role's table ends the check. The second
        ' table is queried only when the first has no matching row.
        If reader.Read = True Then
        Else
            reader = database.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(62472) & supervisorCompany & StringTable.ReadPrefixedString(62557) & supervisorLogin & StringTable.ReadPrefixedString(522))
            If reader.Read = True Then
            Else
                result = PayloadReader.ReadInt32(36440)
            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' Each step takes a fixed-length slice of value and converts it with Val, where a non-numeric
    ''' slice gives 0 and "7" gives 7. It adds a fixed offset and uses the sum as a 1-based position
    ''' in the role's alphabet string, then appends a fixed-length piece of that alphabet. Mid
    ''' throws ArgumentException when the position is below 1 and returns an empty string when it is
    ''' past the end.
    ''' </summary>
    Private Function EncodeField(ByVal value As String, ByVal role As String) As String
        Dim encoded As String
        Dim result As String = ""
        Dim position As Integer
        Dim index As Integer

        ' Input no longer than the stored threshold skips the loop, so the method returns an empty
        ' string. Nothing or an empty value has length 0 under Len.
        If Len(value) > PayloadReader.ReadInt32(36444) Then
            ' The role is compared in upper case, so its casing does not matter. A role that
            ' matches neither case produces an empty result, and callers then build queries from
            ' that empty text.
            Select Case UCase(role)
                Case StringTable.ReadPrefixedString(62596)
                    For position = PayloadReader.ReadInt32(36460) To Len(value) - PayloadReader.ReadInt32(36456) Step PayloadReader.ReadInt32(36484)
                        index = CInt(Val(Mid(value, position + PayloadReader.ReadInt32(36464), PayloadReader.ReadInt32(36468))) + PayloadReader.ReadDouble(36472))
                        result += Mid(StringTable.ReadPrefixedString(62626), index, PayloadReader.ReadInt32(36480))
                    Next
                Case StringTable.ReadPrefixedString(62609)
                    For position = PayloadReader.ReadInt32(36492) To Len(value) - PayloadReader.ReadInt32(36488) Step PayloadReader.ReadInt32(36516)
                        index = CInt(Val(Mid(value, position + PayloadReader.ReadInt32(36496), PayloadReader.ReadInt32(36500))) + PayloadReader.ReadDouble(36504))
                        result += Mid(StringTable.ReadPrefixedString(62647), index, PayloadReader.ReadInt32(36512))
                    Next
            End Select
        End If
        encoded = result
        Return encoded
    End Function
    ''' <summary>
    ''' This reverses EncodeField for a role. It takes one slice of value at a time, finds where
    ''' that slice sits in the role's alphabet with InStr, subtracts the same kind of offset, and
    ''' appends the resulting number as text. A character missing from the alphabet makes InStr
    ''' return 0, which appends a negative number.
    ''' </summary>
    Private Function DecodeField(ByVal value As String, ByVal role As String) As String
        'Desencripta columnas BD
        Dim position As Integer
        Dim character As String
        Dim result As String = ""
        If Len(value) > PayloadReader.ReadInt32(36520) Then
            Select Case UCase(role)
                Case StringTable.ReadPrefixedString(62596)
                    For position = PayloadReader.ReadInt32(36536) To Len(value) - PayloadReader.ReadInt32(36532) Step PayloadReader.ReadInt32(36560)
                        character = Mid(value, position + PayloadReader.ReadInt32(36540), PayloadReader.ReadInt32(36544))
                        ' The InStr overload with a start position and a compare mode is used, and
                        ' both come from stored integers. The comparison mode, binary or text,
                        ' decides whether letter case must match.
                        result &= InStr(PayloadReader.ReadInt32(36548), StringTable.ReadPrefixedString(62626), character, PayloadReader.ReadInt32(36552)) - PayloadReader.ReadInt32(36556)
                    Next
                Case StringTable.ReadPrefixedString(62609)
                    For position = PayloadReader.ReadInt32(36568) To Len(value) - PayloadReader.ReadInt32(36564) Step PayloadReader.ReadInt32(36592)
                        character = Mid(value, position + PayloadReader.ReadInt32(36572), PayloadReader.ReadInt32(36576))
                        result &= InStr(PayloadReader.ReadInt32(36580), StringTable.ReadPrefixedString(62647), character, PayloadReader.ReadInt32(36584)) - PayloadReader.ReadInt32(36588)
                    Next
            End Select
        End If
        Return result
    End Function
    ''' <summary>
    ''' The database counts as local when the application directory appears anywhere in the
    ''' connection string. This is a plain substring search whose start position and compare mode
    ''' come from stored values.
    ''' </summary>
    Private Function IsLocalDatabase() As Boolean
        Dim result As Boolean = PayloadReader.ReadInt32(36596)
        Dim connectionText As String = connection.ConnectionString
        If InStr(PayloadReader.ReadInt32(36600), connectionText, DatabaseHelper.AppDirectory, PayloadReader.ReadInt32(36604)) > PayloadReader.ReadInt32(36608) Then
            result = PayloadReader.ReadInt32(36612)
        End If
        Return result
    End Function
    ''' <summary>
    ''' All three numeric comparisons must each produce the digit the stored integers expect, and
    ''' the product must not be the excluded name, before DatabaseHelper.IsRegistered is asked at
    ''' all. Otherwise the stored default is returned.
    ''' </summary>
    Private Function CheckNetworkRegistration() As Boolean
        Dim keyFilePath As String = DatabaseHelper.AppDirectory & StringTable.ReadPrefixedString(62668)
        Dim result As Boolean = PayloadReader.ReadInt32(36616)
        Dim licenseType As String = utilities.ObtenerTipoLic()
        ' CDbl runs for all three terms because And does not short-circuit. A license type that is
        ' not numeric text throws InvalidCastException before the product name is tested.
        If If(CDbl(licenseType) = PayloadReader.ReadDouble(36620), 1, 0) = PayloadReader.ReadInt32(36628) _
            And If(CDbl(licenseType) = PayloadReader.ReadDouble(36632), 1, 0) = PayloadReader.ReadInt32(36640) _
            And If(CDbl(licenseType) = PayloadReader.ReadDouble(36644), 1, 0) = PayloadReader.ReadInt32(36652) _
            And productName <> StringTable.ReadPrefixedString(2037) Then
            result = DatabaseHelper.IsRegistered()
        End If
        Return result
    End Function
    ''' <summary>
    ''' The password is a prefix derived from the current minute, the encoded value, and a suffix
    ''' derived from a power of the current minute. Both parts are passed three times through Crypt
    ''' with a key read from the database and then cut to fixed slices. Two calls in different
    ''' minutes therefore give different passwords for the same value and role.
    ''' </summary>
    Private Function BuildPassword(ByVal value As String, ByVal role As String) As String
        ' Date.Now is read separately for the length test and for the text. A call that crosses a
        ' minute boundary can pad one minute and use the text of the next.
        Dim minutePart As String = IIf(Date.Now.Minute.ToString.Length = PayloadReader.ReadInt32(36664), StringTable.ReadPrefixedString(9105) & Date.Now.Minute.ToString, Date.Now.Minute.ToString)
        ' Math.Pow returns a Double, and its ToString can include a decimal point or exponent
        ' notation for larger results. The padding decision and the later Substring work on that
        ' text.
        Dim powerPart As String = IIf(Math.Pow(Date.Now.Minute, PayloadReader.ReadDouble(36668)).ToString.Length = PayloadReader.ReadInt32(36676), StringTable.ReadPrefixedString(9105) & Math.Pow(Date.Now.Minute, PayloadReader.ReadDouble(36680)).ToString, Math.Pow(Date.Now.Minute, PayloadReader.ReadDouble(36688)).ToString) 'Calculo en base al minuto actual (contraseña nueva BD)
        ' Substring throws ArgumentOutOfRangeException when the power text is shorter than the
        ' slice's start plus length.
        powerPart = powerPart.Substring(PayloadReader.ReadInt32(36696), PayloadReader.ReadInt32(36700))

        Dim cryptKey As String = ""
        Dim reader = database.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(62697))
        ' Only the first row's key column is used. When the query returns no row, cryptKey keeps
        ' its initial value and Crypt is called with that.
        If reader.Read = True Then cryptKey = reader.Item(StringTable.ReadPrefixedString(35375))
        ' Three nested Crypt calls apply the routine to its own output, and the fixed slice is
        ' then taken from the final text. If that text is too short, Substring throws.
        minutePart = utilities.Crypt(utilities.Crypt(utilities.Crypt(minutePart, cryptKey), cryptKey), cryptKey).Substring(PayloadReader.ReadInt32(36704), PayloadReader.ReadInt32(36708))
        powerPart = utilities.Crypt(utilities.Crypt(utilities.Crypt(powerPart, cryptKey), cryptKey), cryptKey).Substring(PayloadReader.ReadInt32(36712), PayloadReader.ReadInt32(36716))
        Dim password As String = minutePart & EncodeField(value, role) & powerPart
        Return password
    End Function
    ''' <summary>
    ''' This builds one text of column fragments, each made of the role prefix, a column piece, a
    ''' value and a separator. The text is handed to Insert_BD_Local as a new row for the role.
    ''' Dates are written in DDMMYY form and encoded with the role's alphabet.
    ''' </summary>
    Private Sub WriteInitialRecord(ByVal role As String)

        Dim sql As String
        Dim expiryDate As Date
        Dim login As String
        Dim prefix As String = ""
        Dim password As String
        ' The expiry is measured from the moment of the call, so repeating the insert later pushes
        ' the stored expiry forward by the same number of days.
        expiryDate = Date.Now.AddDays(PayloadReader.ReadDouble(36720))
        login = userLogin
        ' A role that matches neither case leaves the prefix empty, and the fragments are then
        ' joined without it.
        Select Case UCase(role)
            Case StringTable.ReadPrefixedString(62596)
                prefix = StringTable.ReadPrefixedString(62752)
            Case StringTable.ReadPrefixedString(62609)
                prefix = StringTable.ReadPrefixedString(62763)
        End Select

        ' The seed passed to BuildPassword is a fixed string, so the only parts that vary are the
        ' minute-based prefix and suffix.
        password = BuildPassword(StringTable.ReadPrefixedString(9105), role) 'password

        sql = ""
        sql = sql & prefix & StringTable.ReadPrefixedString(62782) & EncodeField(FormatShortDate(Date.Now), role) & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(62787) & EncodeField(FormatShortDate(Date.Now), role) & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(62792)
        sql = sql & prefix & StringTable.ReadPrefixedString(62799) & password & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(62804)
        sql = sql & prefix & StringTable.ReadPrefixedString(62811)
        sql = sql & prefix & StringTable.ReadPrefixedString(62818) & EncodeField(FormatShortDate(expiryDate), role) & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(62823)
        sql = sql & prefix & StringTable.ReadPrefixedString(62830) & EncodeField(FormatShortDate(expiryDate), role) & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(62835)
        ' Company and login are stored encoded with the role's alphabet. These are the same
        ' encoded forms that IsLocalDatabase's sibling IsLicenseMissing and the update methods
        ' later search for.
        sql = sql & prefix & StringTable.ReadPrefixedString(62844) & EncodeField(companyCode, role) & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(62851)
        sql = sql & prefix & StringTable.ReadPrefixedString(62860) & EncodeField(login, role) & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(62867)
        sql = sql & prefix & StringTable.ReadPrefixedString(62876)
        sql = sql & prefix & StringTable.ReadPrefixedString(62885)
        sql = sql & prefix & StringTable.ReadPrefixedString(62894)

        ' Only the second role's row receives a combined company-and-login key written in clear
        ' text, followed by one more fixed fragment.
        If UCase(role) = StringTable.ReadPrefixedString(62609) Then
            sql = sql & StringTable.ReadPrefixedString(62903) & companyCode & userLogin & StringTable.ReadPrefixedString(20006)
            sql = sql + StringTable.ReadPrefixedString(62932)
        End If
        database.Insert_BD_Local(role, sql, StringTable.ReadPrefixedString(29346), PayloadReader.ReadInt32(36936), "")
    End Sub
    ''' <summary>
    ''' The two roles get different trial lengths from separate stored day counts, and both updates
    ''' come before the export so the file reflects the first role's new row.
    ''' </summary>
    Friend Sub StartTrial()
        ' This local is assigned and never read. The method's work is done by the two trial writes
        ' and the export.
        Dim unusedFlag As Boolean = PayloadReader.ReadInt32(36940)
        WriteTrialRecord(StringTable.ReadPrefixedString(47801), PayloadReader.ReadInt32(36944))
        WriteTrialRecord(StringTable.ReadPrefixedString(62953), PayloadReader.ReadInt32(36948))
        SaveStatusFile()
    End Sub
    Friend Sub StartShortTrial()
        WriteTrialRecord(StringTable.ReadPrefixedString(47801), PayloadReader.ReadInt32(36952))
        WriteTrialRecord(StringTable.ReadPrefixedString(62953), PayloadReader.ReadInt32(36956))
        SaveStatusFile()
    End Sub
    ''' <summary>
    ''' Only the expiry column is rewritten for each role. The other stored values are kept, and the
    ''' export then refreshes the status file.
    ''' </summary>
    Friend Sub ResetTrialRecords()
        WriteResetRecord(StringTable.ReadPrefixedString(47801))
        WriteResetRecord(StringTable.ReadPrefixedString(62265))
        SaveStatusFile()
    End Sub
    Friend Sub StartStandardTrial()
        WriteTrialRecord(StringTable.ReadPrefixedString(47801), PayloadReader.ReadInt32(36960))
        WriteTrialRecord(StringTable.ReadPrefixedString(62953), PayloadReader.ReadInt32(36964))
        SaveStatusFile()
    End Sub
    ''' <summary>
    ''' This updates the existing row rather than inserting one: the row is located by the encoded
    ''' company and login in role-specific key columns. It sets start and expiry dates, two
    ''' passwords built from different seeds, company, login and an incremented usage count. The
    ''' optional days applies only when a caller omits it, and every caller shown here passes its
    ''' own value.
    ''' </summary>
    Private Sub WriteTrialRecord(ByVal role As String, Optional ByVal days As Integer = 90)
        Dim sql As String
        Dim expiryDate As Date
        Dim login As String
        Dim prefix As String = ""
        Dim keyColumn As String = ""
        Dim loginColumn As String = ""
        Dim encodedCompany As String = ""
        Dim encodedLogin As String = ""
        ' AddDays accepts a negative count, which gives an expiry date earlier than now.
        expiryDate = Date.Now.AddDays(days)
        login = userLogin
        Dim password As String
        Dim usageCount As String
        Select Case UCase(role)
            Case StringTable.ReadPrefixedString(62596)
                prefix = StringTable.ReadPrefixedString(62752)
                keyColumn = StringTable.ReadPrefixedString(62970)
                loginColumn = StringTable.ReadPrefixedString(62985)
                encodedCompany = EncodeField(companyCode, role)
                encodedLogin = EncodeField(userLogin, role)
            Case StringTable.ReadPrefixedString(62609)
                prefix = StringTable.ReadPrefixedString(62763)
                keyColumn = StringTable.ReadPrefixedString(63000)
                loginColumn = StringTable.ReadPrefixedString(63023)
                encodedCompany = EncodeField(companyCode, role)
                encodedLogin = EncodeField(userLogin, role)
        End Select
        ' This seed differs from the one used at the later BuildPassword call, so the two password
        ' columns hold different values even within the same minute.
        password = BuildPassword(StringTable.ReadPrefixedString(11174), role) 'password
        sql = ""
        sql = sql & prefix & StringTable.ReadPrefixedString(62787) & EncodeField(FormatShortDate(Date.Now), role) & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(63046) & EncodeField(FormatShortDate(expiryDate), role) & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(62799) & password & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(63051) & EncodeField(FormatShortDate(Date.Now), role) & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(62844) & EncodeField(companyCode, role) & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(63056) & BuildPassword(StringTable.ReadPrefixedString(9105), role) & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(62860) & EncodeField(userLogin, role) & StringTable.ReadPrefixedString(20006)
        ' The stored count is read before the update and a fixed step is added. Each trial write
        ' therefore raises the count, and a missing row restarts from GetUsageCount's default.
        usageCount = CStr(GetUsageCount(role) + PayloadReader.ReadInt32(37144))
        sql = sql & prefix & StringTable.ReadPrefixedString(63063) & usageCount & StringTable.ReadPrefixedString(20006)
        ' As in WriteInitialRecord, only the second role appends the clear-text company-and-login
        ' key.
        If UCase(role) = StringTable.ReadPrefixedString(62609) Then
            sql = sql & StringTable.ReadPrefixedString(62903) & companyCode & userLogin & StringTable.ReadPrefixedString(20006)
            sql = sql + StringTable.ReadPrefixedString(62932)
        End If

        ' The filter is keyColumn equal to the encoded company combined with loginColumn equal to
        ' the encoded login. An unmatched role leaves both column names empty, so the filter text
        ' would have no column names.
        database.Update_BD_Local(role, sql, StringTable.ReadPrefixedString(29346), PayloadReader.ReadInt32(37204), keyColumn & StringTable.ReadPrefixedString(63070) & encodedCompany & StringTable.ReadPrefixedString(63075) & loginColumn & StringTable.ReadPrefixedString(63070) & encodedLogin & StringTable.ReadPrefixedString(522), PayloadReader.ReadInt32(37244), "", "", "", PayloadReader.ReadInt32(37248))
    End Sub
    ''' <summary>
    ''' Two fixed-length left and right slices are rejoined around a separator, first once and then
    ''' again on the result. This turns compact DDMMYY text from FormatShortDate into text that
    ''' CDate can parse. Input of another length gives overlapping or missing pieces.
    ''' </summary>
    Private Function InsertDateSeparators(ByVal value As String) As String
        value = Left(value, PayloadReader.ReadInt32(37252)) & StringTable.ReadPrefixedString(63088) & Right(value, PayloadReader.ReadInt32(37256))
        value = Left(value, PayloadReader.ReadInt32(37260)) & StringTable.ReadPrefixedString(63091) & Right(value, PayloadReader.ReadInt32(37264))
        Return value
    End Function
    ''' <summary>
    ''' The day and month are padded on the left only when their length equals the stored value; day
    ''' 5 starts as "5" before padding. The year keeps only its last characters, so the result loses
    ''' the century.
    ''' </summary>
    Private Function FormatShortDate(ByVal value As Date) As String
        'ORDEN DD+MM+Año
        Dim dayText As String
        Dim monthText As String
        Dim yearText As String
        dayText = CStr(value.Day)
        monthText = CStr(value.Month)
        yearText = Right(CStr(Year(value)), PayloadReader.ReadInt32(37268))
        dayText = IIf(Len(dayText) = PayloadReader.ReadInt32(37272), StringTable.ReadPrefixedString(9105) & dayText, dayText)
        monthText = IIf(Len(monthText) = PayloadReader.ReadInt32(37276), StringTable.ReadPrefixedString(9105) & monthText, monthText)
        Return dayText & monthText & yearText
    End Function
    ''' <summary>
    ''' The row is exported only when the first role's table has a row for the encoded company and
    ''' login. Otherwise the existing file is left untouched. The second role is never exported.
    ''' </summary>
    Private Sub SaveStatusFile()
        Dim encodedCompany As String = EncodeField(companyCode, StringTable.ReadPrefixedString(47801))
        Dim encodedLogin As String = EncodeField(userLogin, StringTable.ReadPrefixedString(47801))
        Dim reader As DataTableReader
        Dim index As Integer
        Dim sql As String
        sql = StringTable.ReadPrefixedString(62368) & encodedCompany & StringTable.ReadPrefixedString(62441) & encodedLogin & StringTable.ReadPrefixedString(522)
        reader = database.ConsultaBD_DataTableReader(sql)
        If reader.Read = True Then
            ' The old file is deleted and recreated before writing. A failure to create it is only
            ' recorded in a flag, and the StreamWriter below opens the path regardless.
            If File.Exists(statusFilePath) = True Then
                File.Delete(statusFilePath)
            End If
            Dim created As Boolean = TryCreateFile(statusFilePath)
            Dim writer As StreamWriter
            writer = New StreamWriter(statusFilePath)
            ' Each column in the loop's range is written on its own line in query column order.
            ' LoadLicenseFile reads the lines back by position, so changing the query's column
            ' order changes which value each import step receives.
            For index = PayloadReader.ReadInt32(37308) To reader.FieldCount - PayloadReader.ReadInt32(37304) Step PayloadReader.ReadInt32(37312)
                ' A DBNull column is written as an empty line because DBNull.ToString returns an
                ' empty string. This keeps the line count, and with it the positions, stable.
                writer.WriteLine(reader.Item(index))
                writer.Flush()
            Next
            writer.Close()
        End If
    End Sub
    ''' <summary>
    ''' Any exception from File.Create, such as a missing directory or denied access, is caught and
    ''' replaced by a stored failure value instead of being thrown.
    ''' </summary>
    Private Function TryCreateFile(ByVal path As String) As Boolean
        Dim result As Boolean = PayloadReader.ReadInt32(37316)
        Try
            Dim stream As FileStream = File.Create(path)
            stream.Close()
            stream.Dispose()
        Catch ex As Exception
            result = PayloadReader.ReadInt32(37320)
        End Try
        Return result
    End Function
    ''' <summary>
    ''' The status file is read one line at a time, in the order SaveStatusFile wrote the columns.
    ''' Some lines are read only to move past them, while others are decoded with the first role's
    ''' alphabet and re-encoded for the target role. The result is one Insert_BD_Local call. Dates
    ''' are rebuilt rather than copied: the first line's date is normalized, and the expiry is
    ''' derived from it plus a stored number of days.
    ''' </summary>
    Public Sub LoadLicenseFile(ByVal filePath As String, ByVal role As String)
        Dim licenseDate As String
        Dim expiryText As String
        Dim expiryDate As Date
        Dim sql As String = ""
        Dim prefix As String = ""
        ' The existence test and the reader both use the statusFilePath field. Nothing happens
        ' when that file is missing.
        If File.Exists(statusFilePath) = True Then
            Dim reader As StreamReader
            Dim line As String
            Dim password As String
            Select Case UCase(role)
                Case StringTable.ReadPrefixedString(62596)
                    prefix = StringTable.ReadPrefixedString(62752)
                Case StringTable.ReadPrefixedString(62609)
                    prefix = StringTable.ReadPrefixedString(62763)
            End Select
            ' Encoding.Default is the system's ANSI code page on .NET Framework, so the file must
            ' be read on a machine whose code page matches the one that wrote it.
            reader = New StreamReader(statusFilePath, Encoding.Default)
            line = ""
            line = reader.ReadLine
            ' NormalizeDate may replace this decoded date with one read from the database, and the
            ' same value then fills both date columns below.
            licenseDate = NormalizeDate(DecodeField(line, StringTable.ReadPrefixedString(62596)))
            sql = sql & prefix & StringTable.ReadPrefixedString(62782) & EncodeField(licenseDate, role) & StringTable.ReadPrefixedString(20006)
            line = reader.ReadLine
            sql = sql & prefix & StringTable.ReadPrefixedString(62787) & EncodeField(licenseDate, role) & StringTable.ReadPrefixedString(20006)
            line = reader.ReadLine
            sql = sql & prefix & StringTable.ReadPrefixedString(62792)
            line = reader.ReadLine
            password = StringTable.ReadPrefixedString(9105)
            ' A fourth line equal to the fixed marker switches the password seed and sets
            ' refreshAfterLoad, so CheckLicense exports again after the import.
            If Trim(line) = StringTable.ReadPrefixedString(11068) Then
                password = StringTable.ReadPrefixedString(11121)
                refreshAfterLoad = PayloadReader.ReadInt32(37388)
            End If
            password = BuildPassword(password, role)
            sql = sql & prefix & StringTable.ReadPrefixedString(62799) & password & StringTable.ReadPrefixedString(20006)
            line = reader.ReadLine
            sql = sql & prefix & StringTable.ReadPrefixedString(62804)
            line = reader.ReadLine
            sql = sql & prefix & StringTable.ReadPrefixedString(62811)
            line = reader.ReadLine
            ' CDate parses by the current culture's date settings and throws InvalidCastException
            ' when the rebuilt text is not a valid date. This can happen when licenseDate is not
            ' in the compact six-character form.
            expiryDate = CDate(InsertDateSeparators(licenseDate))
            expiryDate = expiryDate.AddDays(PayloadReader.ReadDouble(37416))
            expiryText = FormatShortDate(expiryDate)
            sql = sql & prefix & StringTable.ReadPrefixedString(62818) & EncodeField(expiryText, role) & StringTable.ReadPrefixedString(20006)
            line = reader.ReadLine
            sql = sql & prefix & StringTable.ReadPrefixedString(62823)
            line = reader.ReadLine
            ' When ReadLine has passed the end of the file it returns Nothing, which DecodeField
            ' treats as length 0. A truncated file therefore leaves the later columns empty
            ' instead of failing.
            sql = sql & prefix & StringTable.ReadPrefixedString(62830) & EncodeField(DecodeField(line, StringTable.ReadPrefixedString(62596)), role) & StringTable.ReadPrefixedString(20006)
            line = reader.ReadLine
            sql = sql & prefix & StringTable.ReadPrefixedString(62835)
            line = reader.ReadLine
            sql = sql & prefix & StringTable.ReadPrefixedString(62844) & EncodeField(DecodeField(line, StringTable.ReadPrefixedString(62596)), role) & StringTable.ReadPrefixedString(20006)
            line = reader.ReadLine
            sql = sql & prefix & StringTable.ReadPrefixedString(62851)
            line = reader.ReadLine
            sql = sql & prefix & StringTable.ReadPrefixedString(62860) & EncodeField(DecodeField(line, StringTable.ReadPrefixedString(62596)), role) & StringTable.ReadPrefixedString(20006)
            line = reader.ReadLine
            sql = sql & prefix & StringTable.ReadPrefixedString(62867)
            line = reader.ReadLine
            sql = sql & prefix & StringTable.ReadPrefixedString(62876)
            line = reader.ReadLine
            sql = sql & prefix & StringTable.ReadPrefixedString(63098) & EncodeField(DecodeField(line, StringTable.ReadPrefixedString(62596)), role) & StringTable.ReadPrefixedString(20006)
            line = reader.ReadLine
            sql = sql & prefix & StringTable.ReadPrefixedString(63105) & EncodeField(DecodeField(line, StringTable.ReadPrefixedString(62596)), role) & StringTable.ReadPrefixedString(20006)
            reader.Close()
            ' The second role gets the clear-text company-and-login key from this instance's
            ' fields, not from the file, so the key reflects the caller.
            If UCase(role) = StringTable.ReadPrefixedString(62609) Then
                sql = sql & StringTable.ReadPrefixedString(62903) & companyCode & userLogin & StringTable.ReadPrefixedString(20006)
            End If
            database.Insert_BD_Local(role, sql, "", PayloadReader.ReadInt32(37600), "")
        End If
    End Sub

    ''' <summary>
    ''' The separators are inserted and CDate runs first only to check the input: an invalid date
    ''' throws here, and the parsed value is never used. If the database query returns a row, its
    ''' date column is reformatted and replaces the input. Otherwise the input comes back unchanged
    ''' in its compact form.
    ''' </summary>
    Private Function NormalizeDate(ByVal value As String) As String
        ' Converte DD/MM/YY or DD-MM-YY Hora:Min:seg
        Dim result As String
        result = value
        value = InsertDateSeparators(value)

        Dim parsedDate As Date = CDate(value)
        Dim reader As DataTableReader
        reader = database.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(63112))
        If reader.Read = True Then
            result = FormatShortDate(CDate(reader.Item(StringTable.ReadPrefixedString(63239))))
        End If
        Return result
    End Function
    ''' <summary>
    ''' Only the expiry column of the existing row changes, set to now plus a stored number of days.
    ''' The row is located by the same encoded company and login filter as WriteTrialRecord.
    ''' </summary>
    Private Sub WriteExpiryRecord(ByVal role As String)
        Dim sql As String
        Dim prefix As String = ""
        Dim keyColumn As String = ""
        Dim loginColumn As String = ""
        Dim expiryDate As Date
        expiryDate = Date.Now.AddDays(PayloadReader.ReadDouble(37604))
        Dim encodedCompany As String = EncodeField(companyCode, role)
        Dim encodedLogin As String = EncodeField(userLogin, role)
        Select Case UCase(role)
            Case StringTable.ReadPrefixedString(62596)
                prefix = StringTable.ReadPrefixedString(62752)
                keyColumn = StringTable.ReadPrefixedString(62970)
                loginColumn = StringTable.ReadPrefixedString(62985)
            Case StringTable.ReadPrefixedString(62609)
                prefix = StringTable.ReadPrefixedString(62763)
                keyColumn = StringTable.ReadPrefixedString(63000)
                loginColumn = StringTable.ReadPrefixedString(63023)
        End Select
        sql = ""
        sql = sql & prefix & StringTable.ReadPrefixedString(62818) & EncodeField(FormatShortDate(expiryDate), role) & StringTable.ReadPrefixedString(20006)
        database.Update_BD_Local(role, sql, StringTable.ReadPrefixedString(29346), PayloadReader.ReadInt32(37644), keyColumn & StringTable.ReadPrefixedString(63070) & encodedCompany & StringTable.ReadPrefixedString(63075) & loginColumn & StringTable.ReadPrefixedString(63070) & encodedLogin & StringTable.ReadPrefixedString(522), PayloadReader.ReadInt32(37684), "", "", "", PayloadReader.ReadInt32(37688))
    End Sub
    ''' <summary>
    ''' The same one-column update as WriteExpiryRecord, differing only in the stored day offset.
    ''' The expiry is always measured from now, not from the previous expiry.
    ''' </summary>
    Private Sub WriteResetRecord(ByVal role As String)
        Dim sql As String
        Dim prefix As String = ""
        Dim keyColumn As String = ""
        Dim loginColumn As String = ""
        Dim expiryDate As Date
        expiryDate = Date.Now.AddDays(PayloadReader.ReadDouble(37692))
        Dim encodedCompany As String = EncodeField(companyCode, role)
        Dim encodedLogin As String = EncodeField(userLogin, role)
        Select Case UCase(role)
            Case StringTable.ReadPrefixedString(62596)
                prefix = StringTable.ReadPrefixedString(62752)
                keyColumn = StringTable.ReadPrefixedString(62970)
                loginColumn = StringTable.ReadPrefixedString(62985)
            Case StringTable.ReadPrefixedString(62609)
                prefix = StringTable.ReadPrefixedString(62763)
                keyColumn = StringTable.ReadPrefixedString(63000)
                loginColumn = StringTable.ReadPrefixedString(63023)
        End Select
        sql = ""
        sql = sql & prefix & StringTable.ReadPrefixedString(62818) & EncodeField(FormatShortDate(expiryDate), role) & StringTable.ReadPrefixedString(20006)
        database.Update_BD_Local(role, sql, StringTable.ReadPrefixedString(29346), PayloadReader.ReadInt32(37732), keyColumn & StringTable.ReadPrefixedString(63070) & encodedCompany & StringTable.ReadPrefixedString(63075) & loginColumn & StringTable.ReadPrefixedString(63070) & encodedLogin & StringTable.ReadPrefixedString(522), PayloadReader.ReadInt32(37772), "", "", "", PayloadReader.ReadInt32(37776))
    End Sub
    ''' <summary>
    ''' Only the password column is rewritten, from a fixed seed through BuildPassword. The filter
    ''' places a different operator fragment between the login column and the encoded login than the
    ''' other updates use.
    ''' </summary>
    Private Sub WritePasswordRecord(ByVal role As String)
        Dim sql As String
        Dim prefix As String = ""
        Dim keyColumn As String = ""
        Dim loginColumn As String = ""
        Dim encodedCompany As String = EncodeField(companyCode, role)
        Dim encodedLogin As String = EncodeField(userLogin, role)
        Dim password As String
        Select Case UCase(role)
            Case StringTable.ReadPrefixedString(62596)
                prefix = StringTable.ReadPrefixedString(62752)
                keyColumn = StringTable.ReadPrefixedString(62970)
                loginColumn = StringTable.ReadPrefixedString(62985)
            Case StringTable.ReadPrefixedString(62609)
                prefix = StringTable.ReadPrefixedString(62763)
                keyColumn = StringTable.ReadPrefixedString(63000)
                loginColumn = StringTable.ReadPrefixedString(63023)
        End Select
        password = StringTable.ReadPrefixedString(11240)  'pass
        password = BuildPassword(password, role)
        sql = ""
        sql = sql & prefix & StringTable.ReadPrefixedString(62799) & password & StringTable.ReadPrefixedString(20006)
        database.Update_BD_Local(role, sql, StringTable.ReadPrefixedString(29346), PayloadReader.ReadInt32(37812), keyColumn & StringTable.ReadPrefixedString(63070) & encodedCompany & StringTable.ReadPrefixedString(63075) & loginColumn & StringTable.ReadPrefixedString(63260) & encodedLogin & StringTable.ReadPrefixedString(522), PayloadReader.ReadInt32(37852), "", "", "", PayloadReader.ReadInt32(37856))
    End Sub
    ''' <summary>
    ''' Both statements are keyed by company and login joined in clear text, the same key form that
    ''' the second role's rows and GetStoredStatus use. They run through GrabacionBD with no result
    ''' checked.
    ''' </summary>
    Private Sub DeleteRegistrationRecords()
        Dim registrationKey As String
        registrationKey = companyCode & userLogin
        database.GrabacionBD(StringTable.ReadPrefixedString(63269) & registrationKey & StringTable.ReadPrefixedString(522))
        database.GrabacionBD(StringTable.ReadPrefixedString(63435) & registrationKey & StringTable.ReadPrefixedString(63542))
    End Sub
    ''' <summary>
    ''' This updates dates, the password, one column set to an empty value, company, login and the
    ''' usage count for the role's existing row. The expiry column is written only while the
    ''' incremented count is at or below a stored threshold. After that, activations keep the stored
    ''' expiry unchanged.
    ''' </summary>
    Private Sub WriteActivationRecord(ByVal role As String)
        Dim sql As String
        Dim prefix As String = ""
        Dim keyColumn As String = ""
        Dim loginColumn As String = ""
        Dim encodedCompany As String
        Dim encodedLogin As String
        Dim expiryDate As Date
        Dim emptyValue As String = ""
        Dim password As String
        Dim usageCount As String
        expiryDate = Date.Now.AddDays(PayloadReader.ReadDouble(37860))
        encodedCompany = EncodeField(companyCode, role)
        encodedLogin = EncodeField(userLogin, role)
        Select Case UCase(role)
            Case StringTable.ReadPrefixedString(62596)
                prefix = StringTable.ReadPrefixedString(62752)
                keyColumn = StringTable.ReadPrefixedString(62970)
                loginColumn = StringTable.ReadPrefixedString(62985)
            Case StringTable.ReadPrefixedString(62609)
                prefix = StringTable.ReadPrefixedString(62763)
                keyColumn = StringTable.ReadPrefixedString(63000)
                loginColumn = StringTable.ReadPrefixedString(63023)
        End Select
        password = BuildPassword(StringTable.ReadPrefixedString(10909), role) 'Password
        sql = ""
        sql = sql & prefix & StringTable.ReadPrefixedString(62787) & EncodeField(FormatShortDate(Date.Now), role) & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(62799) & password & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(63051) & EncodeField(FormatShortDate(Date.Now), role) & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(63553) & emptyValue & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(62844) & EncodeField(companyCode, role) & StringTable.ReadPrefixedString(20006)
        sql = sql & prefix & StringTable.ReadPrefixedString(62860) & EncodeField(userLogin, role) & StringTable.ReadPrefixedString(20006)
        usageCount = CStr(GetUsageCount(role) + PayloadReader.ReadInt32(38020))
        ' The Then branch is empty, so the comparison exists only to choose the Else branch that
        ' adds the expiry column.
        If CDbl(usageCount) > PayloadReader.ReadDouble(38024) Then
        Else
            sql = sql & prefix & StringTable.ReadPrefixedString(62830) & EncodeField(FormatShortDate(expiryDate), role) & StringTable.ReadPrefixedString(20006)
        End If
        sql = sql & prefix & StringTable.ReadPrefixedString(63063) & usageCount & StringTable.ReadPrefixedString(20006)

        database.Update_BD_Local(role, sql, StringTable.ReadPrefixedString(29346), PayloadReader.ReadInt32(38080), keyColumn & StringTable.ReadPrefixedString(63070) & encodedCompany & StringTable.ReadPrefixedString(63075) & loginColumn & StringTable.ReadPrefixedString(63260) & encodedLogin & StringTable.ReadPrefixedString(522), PayloadReader.ReadInt32(38120), "", "", "", PayloadReader.ReadInt32(38124))

    End Sub
    ''' <summary>
    ''' The stored column at a fixed index is read from the row that matches the role prefix, the
    ''' role name, and the encoded company and login. The default is a fixed string. Val turns any
    ''' non-numeric text into 0, and a DBNull column cannot be assigned to the String variable
    ''' without throwing InvalidCastException.
    ''' </summary>
    Function GetUsageCount(ByVal role As String) As Integer
        Dim value As String = StringTable.ReadPrefixedString(9105)
        Dim prefix As String = ""
        Dim reader As DataTableReader
        Select Case UCase(role)
            Case StringTable.ReadPrefixedString(62596)
                prefix = StringTable.ReadPrefixedString(62752)
            Case StringTable.ReadPrefixedString(62609)
                prefix = StringTable.ReadPrefixedString(62763)
        End Select
        reader = database.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(63560) & prefix & StringTable.ReadPrefixedString(63575) & role & StringTable.ReadPrefixedString(63592) & prefix & StringTable.ReadPrefixedString(63607) & EncodeField(companyCode, role) & StringTable.ReadPrefixedString(63075) & prefix & StringTable.ReadPrefixedString(63620) & EncodeField(userLogin, role) & StringTable.ReadPrefixedString(522))
        If reader.Read = True Then
            value = reader.Item(PayloadReader.ReadInt32(38192))
        End If
        Return CInt(Val(value))
    End Function

    ''' <summary>
    ''' In the first mode, the limits load from one database row and fall back to stored defaults
    ''' when the row is absent. People, caravans, plots and records are then checked in turn, and
    ''' each later check runs only while no message has been set. Every check sets one message when
    ''' a count passes its limit minus a margin and replaces it with the second message when the
    ''' nested margin is also passed. Once the grace period after installation is over, the trial
    ''' limits can overwrite those messages.
    ''' </summary>
    Friend Sub EvaluateLicense(ByVal mode As Integer, ByRef message As String)
        Dim recordCount As Integer = PayloadReader.ReadInt32(38196)
        Dim peopleCount As Integer = PayloadReader.ReadInt32(38200)
        Dim maxPeople As Long = PayloadReader.ReadInt32(38204)
        Dim maxCaravans As Long = PayloadReader.ReadInt32(38208)
        Dim maxPlots As Long = PayloadReader.ReadInt32(38212)
        Dim maxRecords As Long = PayloadReader.ReadInt32(38216)
        Dim graceDays As Long = PayloadReader.ReadInt32(38220)
        Dim trialMaxPeople As Long = PayloadReader.ReadInt32(38224)
        Dim trialMaxRecords As Long = PayloadReader.ReadInt32(38228)

        message = ""
        Dim reader As DataTableReader
        If mode = PayloadReader.ReadInt32(38232) Then
            reader = database.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(63629))
            If reader.Read = True Then
                ' Each column is converted to Long by late binding. A DBNull limit throws
                ' InvalidCastException, so one missing value stops the whole evaluation.
                maxPeople = reader.Item(StringTable.ReadPrefixedString(63678))
                maxCaravans = reader.Item(StringTable.ReadPrefixedString(63695))
                maxPlots = reader.Item(StringTable.ReadPrefixedString(63714))
                maxRecords = reader.Item(StringTable.ReadPrefixedString(63731))
                graceDays = reader.Item(StringTable.ReadPrefixedString(63748))
                trialMaxPeople = reader.Item(StringTable.ReadPrefixedString(63767))
                trialMaxRecords = reader.Item(StringTable.ReadPrefixedString(63786))
            End If
            reader = database.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(63805))
            If reader.Read = True Then
                ' peopleCount keeps its stored default when this query returns no row, and the
                ' trial check further down uses it either way.
                peopleCount = reader.Item(StringTable.ReadPrefixedString(14270))
                If peopleCount > (maxPeople - PayloadReader.ReadInt32(38236)) Then
                    message = StringTable.ReadPrefixedString(63914)
                    If peopleCount > (maxPeople - PayloadReader.ReadInt32(38240)) Then
                        message = StringTable.ReadPrefixedString(63937)
                    End If
                End If
            End If
            If message = "" Then
                reader = database.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(63962))
                If reader.Read = True Then
                    If reader.Item(StringTable.ReadPrefixedString(14270)) > (maxCaravans - PayloadReader.ReadInt32(38252)) Then
                        message = StringTable.ReadPrefixedString(63914)
                        If reader.Item(StringTable.ReadPrefixedString(14270)) > (maxCaravans - PayloadReader.ReadInt32(38260)) Then
                            message = StringTable.ReadPrefixedString(63937)
                        End If
                    End If
                End If
            End If
            If message = "" Then
                reader = database.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(64057))
                If reader.Read = True Then
                    If reader.Item(StringTable.ReadPrefixedString(14270)) > (maxPlots - PayloadReader.ReadInt32(38276)) Then
                        message = StringTable.ReadPrefixedString(63914)
                        If reader.Item(StringTable.ReadPrefixedString(14270)) > (maxPlots - PayloadReader.ReadInt32(38284)) Then
                            message = StringTable.ReadPrefixedString(63937)
                        End If
                    End If
                End If
            End If
            If message = "" Then
                reader = database.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(64150) & companyCode & StringTable.ReadPrefixedString(522))
                If reader.Read = True Then
                    ' recordCount is set only here, and only when the query returns a row. The
                    ' trial block below runs only when message is still empty, which means this
                    ' query has already run.
                    recordCount = CInt(Val(reader.Item(StringTable.ReadPrefixedString(64255))))
                    If recordCount > (maxRecords - PayloadReader.ReadInt32(38300)) Then
                        message = StringTable.ReadPrefixedString(63914)
                        If recordCount > (maxRecords - PayloadReader.ReadInt32(38304)) Then
                            message = StringTable.ReadPrefixedString(63937)
                        End If
                    End If
                End If
            End If
            If message = "" Then
                Dim installUtilities As New Utilidades.Utilidades1(database, companyCode, userLogin, StringTable.ReadPrefixedString(732), DatabaseHelper.AppDirectory)
                ' The installation date is read through a Utilidades1 created for a fixed product
                ' name, so every product uses that product's installation date. AddDays with
                ' graceDays moves it forward before Date.Compare weighs it against now.
                If If(Date.Compare(installUtilities.obtenerF_Instalacion().AddDays(graceDays), DateTime.Now) > PayloadReader.ReadInt32(38316), 1, 0) = PayloadReader.ReadInt32(38320) Then
                    If peopleCount > (trialMaxPeople - PayloadReader.ReadInt32(38324) - PayloadReader.ReadInt32(38328)) Then
                        message = StringTable.ReadPrefixedString(63914)
                        If peopleCount > (trialMaxPeople - PayloadReader.ReadInt32(38332) - PayloadReader.ReadInt32(38336)) Then
                            message = StringTable.ReadPrefixedString(63937)
                        End If
                    End If
                    ' This check is not guarded by an empty message, so a record-count message
                    ' replaces any message the people check set just above.
                    If recordCount > (trialMaxRecords - PayloadReader.ReadInt32(38340) - PayloadReader.ReadInt32(38344)) Then
                        message = StringTable.ReadPrefixedString(63914)
                        If recordCount > (trialMaxRecords - PayloadReader.ReadInt32(38348) - PayloadReader.ReadInt32(38352)) Then
                            message = StringTable.ReadPrefixedString(63937)
                        End If
                    End If
                End If
            End If
        End If
        ' The second mode checks only the company's record count against one fixed limit, and it
        ' can set only the first of the two messages.
        If mode = PayloadReader.ReadInt32(38356) Then
            If message = "" Then
                reader = database.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(64150) & companyCode & StringTable.ReadPrefixedString(522))
                If reader.Read = True Then
                    recordCount = CInt(Val(reader.Item(StringTable.ReadPrefixedString(64255))))
                    If recordCount > PayloadReader.ReadInt32(38368) Then
                        message = StringTable.ReadPrefixedString(63914)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Outside the expected mode the stored default is returned. Inside it, the result changes only
    ''' when the installation date plus a stored number of months meets the comparison, today is one
    ''' of four stored weekdays, and the record count is above a stored threshold.
    ''' </summary>
    Friend Function IsScheduledCheckDue(ByVal mode As Integer) As Boolean
        Dim result As Boolean = PayloadReader.ReadInt32(38372)
        If mode = PayloadReader.ReadInt32(38376) Then
            Dim recordCount As Long = PayloadReader.ReadInt32(38380)
            ' Unlike EvaluateLicense, which filters on the company code alone, this query filters
            ' on company and login joined together, so the count it finds can differ.
            Dim sql As String = StringTable.ReadPrefixedString(64150) & companyCode & userLogin & StringTable.ReadPrefixedString(522)

            Dim adapter As OleDbDataAdapter = New OleDbDataAdapter(sql, connection)
            Dim table As DataTable = New DataTable
            Dim rowCount As Integer = adapter.Fill(table)
            Dim reader As DataTableReader = table.CreateDataReader

            If reader.Read = True Then
                recordCount = CLng(Val(reader.Item(StringTable.ReadPrefixedString(64255))))
            End If

            Dim installUtilities As New Utilidades.Utilidades1(database, companyCode, userLogin, StringTable.ReadPrefixedString(732), DatabaseHelper.AppDirectory)

            If If(Date.Compare(installUtilities.obtenerF_Instalacion().AddMonths(PayloadReader.ReadInt32(38384)), DateTime.Now) > PayloadReader.ReadInt32(38388), 1, 0) = PayloadReader.ReadInt32(38392) Then
                ' DayOfWeek is compared with integers, where Sunday is 0 and Saturday is 6. The Or
                ' terms do not short-circuit, so Date.Now is read four times and could cross
                ' midnight between reads.
                If Date.Now.DayOfWeek = PayloadReader.ReadInt32(38396) Or
                       Date.Now.DayOfWeek = PayloadReader.ReadInt32(38400) Or
                       Date.Now.DayOfWeek = PayloadReader.ReadInt32(38404) Or
                       Date.Now.DayOfWeek = PayloadReader.ReadInt32(38408) Then
                    If recordCount > PayloadReader.ReadInt32(38412) Then result = PayloadReader.ReadInt32(38416)
                End If
            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' The first role's row for the encoded company and login is read by column index. The result
    ''' changes only when that column is not DBNull, its text is longer than a threshold, and a
    ''' fixed slice of it decodes with the first role's alphabet to a fixed string. A shorter value
    ''' fails the length test instead of throwing in Substring.
    ''' </summary>
    Public Function HasValidTrialDate() As Boolean
        Dim result As Boolean = PayloadReader.ReadInt32(38420)
        Dim encodedCompany As String = EncodeField(companyCode, StringTable.ReadPrefixedString(47801)) 'CodEmpresa
        Dim encodedLogin As String = EncodeField(userLogin, StringTable.ReadPrefixedString(47801)) 'login
        Dim reader As DataTableReader
        reader = database.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(64270) & encodedCompany & StringTable.ReadPrefixedString(62441) & encodedLogin & StringTable.ReadPrefixedString(522))
        If reader.Read = True Then
            If If(IsDBNull(reader.Item(PayloadReader.ReadInt32(38448))), 1, 0) = PayloadReader.ReadInt32(38452) Then
                If reader.Item(PayloadReader.ReadInt32(38456)).ToString.Length > PayloadReader.ReadInt32(38460) Then
                    ' Substring throws ArgumentOutOfRangeException if the stored text passes the
                    ' length test but is shorter than the slice's start plus length.
                    If DecodeField(reader.Item(PayloadReader.ReadInt32(38464)).ToString.Substring(PayloadReader.ReadInt32(38468), PayloadReader.ReadInt32(38472)), StringTable.ReadPrefixedString(47801)) = StringTable.ReadPrefixedString(11174) Then
                        result = PayloadReader.ReadInt32(38484)
                    End If
                End If
            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' The row is looked up by company and login joined in clear text. A fixed status string is
    ''' returned only when the status column is not DBNull and equals a stored integer, and an empty
    ''' string is returned in every other case, including when no row exists.
    ''' </summary>
    Friend Function GetStoredStatus() As String
        Dim status As String = ""
        Dim registrationKey As String = companyCode & userLogin
        Dim sql As String = StringTable.ReadPrefixedString(64355) & registrationKey & StringTable.ReadPrefixedString(522)
        Dim adapter As OleDbDataAdapter = New OleDbDataAdapter(sql, connection)
        Dim table As DataTable = New DataTable
        Dim rowCount As Integer = adapter.Fill(table)
        Dim reader As DataTableReader
        reader = table.CreateDataReader
        If reader.Read = True Then
            If If(IsDBNull(reader.Item(StringTable.ReadPrefixedString(32956))), 1, 0) = PayloadReader.ReadInt32(38488) Then
                ' The column value is compared with an integer by late binding, so a non-numeric
                ' text value there throws InvalidCastException.
                If reader.Item(StringTable.ReadPrefixedString(32956)) = PayloadReader.ReadInt32(38492) Then
                    status = StringTable.ReadPrefixedString(32354)
                End If
            End If
        End If
        Return status
    End Function

End Class
End Namespace
