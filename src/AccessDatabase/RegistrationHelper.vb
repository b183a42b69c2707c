Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Data.OleDb

Namespace AccessDatabase

    ''' <summary>
    ''' Keeps the registration state for the application. It builds a composite license key from
    ''' database values and lookup tables, and it applies a registration file that unlocks the
    ''' product. FileSuffix and PendingMessage are module-level state that other code can read and
    ''' set.
    ''' </summary>
    Module RegistrationHelper

        ''' <summary>
        ''' DeleteRegistration appends this after DatabaseHelper.BackupDirectory when it builds its
        ''' SQL. If it was never assigned it is Nothing, which VB's &amp; operator treats as an
        ''' empty string, so the statement still builds.
        ''' </summary>
        Friend FileSuffix As String
        ''' <summary>
        ''' Each constant's value is the two digits in its name. It is kept as a String so it can be
        ''' compared directly with the string codes that LookupCode and LookupSuffix take.
        ''' </summary>
        Friend Const Code50 As String = "50"
        Friend Const Code51 As String = "51"
        Friend Const Code53 As String = "53"
        Friend Const Code52 As String = "52"
        Friend Const Code54 As String = "54"
        Friend Const Code58 As String = "58"
        Friend Const Code56 As String = "56"
        Friend Const Code08 As String = "08"
        Friend Const Code09 As String = "09"
        Friend Const Code10 As String = "10"
        Friend Const Code11 As String = "11"
        Friend Const Code55 As String = "55"
        Friend Const Code14 As String = "14"
        Friend Const Code57 As String = "57"
        Friend Const Code97 As String = "97"
        Friend Const Code18 As String = "18"
        Friend Const Code19 As String = "19"
        Friend Const Code25 As String = "25"
        Friend Const Code26 As String = "26"
        Friend Const Code27 As String = "27"
        Friend Const Code28 As String = "28"
        Friend Const Code29 As String = "29"
        Friend Const Code45 As String = "45"
        Friend Const Code59 As String = "59"
        Friend Const Code43 As String = "43"
        Friend Const Code89 As String = "89"
        Friend Const Code90 As String = "90"
        Friend Const Code44 As String = "44"
        Friend Const Code91 As String = "91"
        Friend Const Code69 As String = "69"
        Friend Const Code70 As String = "70"
        Friend Const Code71 As String = "71"
        Friend Const Code72 As String = "72"
        Friend Const Code73 As String = "73"
        Friend Const Code74 As String = "74"
        Friend Const Code75 As String = "75"
        Friend Const Code76 As String = "76"
        Friend Const Code77 As String = "77"
        Friend Const Code78 As String = "78"
        Friend Const Code79 As String = "79"
        Friend Const Code87 As String = "87"
        Friend Const Code88 As String = "88"
        ''' <summary>
        ''' Starts as the empty string rather than Nothing, so readers can compare or concatenate it
        ''' without a null check.
        ''' </summary>
        Friend PendingMessage As String = ""

        ''' <summary>
        ''' Maps an input code to its product code by comparing it with table-read labels in order;
        ''' the first matching Case wins. Any code that no label matches returns the empty string.
        ''' BuildLicenseKey embeds the result as text, while ApplyRegistrationFile passes it to
        ''' CInt, where an empty result would throw InvalidCastException.
        ''' </summary>
        Friend Function LookupCode(ByVal codigo As String) As String

            Dim resultado As String = ""

            ' The Case labels are not constants, so each label expression is evaluated in turn
            ' until one equals codigo. Adding a label therefore costs one more table read for
            ' every code that falls through to it.
            Select Case codigo

                Case StringTable.ReadPrefixedString(31057)
                    resultado = StringTable.ReadPrefixedString(171600)

                Case StringTable.ReadPrefixedString(23702)
                    resultado = StringTable.ReadPrefixedString(171605)

                Case StringTable.ReadPrefixedString(23588)
                    resultado = StringTable.ReadPrefixedString(171610)

                Case StringTable.ReadPrefixedString(23655)
                    resultado = StringTable.ReadPrefixedString(171615)

                Case StringTable.ReadPrefixedString(23695)
                    resultado = StringTable.ReadPrefixedString(171620)

                Case StringTable.ReadPrefixedString(23781)
                    resultado = StringTable.ReadPrefixedString(171625)

                Case StringTable.ReadPrefixedString(4035)
                    resultado = StringTable.ReadPrefixedString(171630)

                Case StringTable.ReadPrefixedString(2037)
                    resultado = StringTable.ReadPrefixedString(171635)

                Case StringTable.ReadPrefixedString(23908)
                    resultado = StringTable.ReadPrefixedString(171640)

                Case StringTable.ReadPrefixedString(23723)
                    resultado = StringTable.ReadPrefixedString(171645)

                Case StringTable.ReadPrefixedString(23887)
                    resultado = StringTable.ReadPrefixedString(171650)

                Case StringTable.ReadPrefixedString(4016)
                    resultado = StringTable.ReadPrefixedString(171655)

                Case StringTable.ReadPrefixedString(23966)
                    resultado = StringTable.ReadPrefixedString(171660)

                Case StringTable.ReadPrefixedString(171521)
                    resultado = StringTable.ReadPrefixedString(171665)

                Case StringTable.ReadPrefixedString(171542)
                    resultado = StringTable.ReadPrefixedString(171670)

                Case StringTable.ReadPrefixedString(171553)
                    resultado = StringTable.ReadPrefixedString(171675)

                ' Two distinct input codes share this single result, so both produce the same
                ' product code in the key.
                Case StringTable.ReadPrefixedString(171570), StringTable.ReadPrefixedString(171581)
                    resultado = StringTable.ReadPrefixedString(171680)

                Case StringTable.ReadPrefixedString(23605)
                    resultado = StringTable.ReadPrefixedString(171685)

                Case StringTable.ReadPrefixedString(3960)
                    resultado = StringTable.ReadPrefixedString(171690)

                Case StringTable.ReadPrefixedString(23985)
                    resultado = StringTable.ReadPrefixedString(171695)

                Case StringTable.ReadPrefixedString(3985)
                    resultado = StringTable.ReadPrefixedString(171700)

                Case StringTable.ReadPrefixedString(23672)
                    resultado = StringTable.ReadPrefixedString(171705)

                Case StringTable.ReadPrefixedString(23829)
                    resultado = StringTable.ReadPrefixedString(171710)

                Case StringTable.ReadPrefixedString(24200)
                    resultado = StringTable.ReadPrefixedString(171715)

                Case StringTable.ReadPrefixedString(24179)
                    resultado = StringTable.ReadPrefixedString(171720)

                Case StringTable.ReadPrefixedString(24062)
                    resultado = StringTable.ReadPrefixedString(171725)

                Case StringTable.ReadPrefixedString(24131)
                    resultado = StringTable.ReadPrefixedString(59723)

                Case StringTable.ReadPrefixedString(24039)
                    resultado = StringTable.ReadPrefixedString(171730)

                Case StringTable.ReadPrefixedString(24106)
                    resultado = StringTable.ReadPrefixedString(171735)

                Case StringTable.ReadPrefixedString(23802)
                    resultado = StringTable.ReadPrefixedString(171740)

                Case StringTable.ReadPrefixedString(23750)
                    resultado = StringTable.ReadPrefixedString(171745)

                Case StringTable.ReadPrefixedString(23628)
                    resultado = StringTable.ReadPrefixedString(171750)

                Case StringTable.ReadPrefixedString(38583)
                    resultado = StringTable.ReadPrefixedString(171755)

                Case StringTable.ReadPrefixedString(732)
                    resultado = StringTable.ReadPrefixedString(171760)

                Case StringTable.ReadPrefixedString(23856)
                    resultado = StringTable.ReadPrefixedString(171765)

                Case StringTable.ReadPrefixedString(3925)
                    resultado = StringTable.ReadPrefixedString(171770)

                Case StringTable.ReadPrefixedString(3896)
                    resultado = StringTable.ReadPrefixedString(171775)

                Case StringTable.ReadPrefixedString(23935)
                    resultado = StringTable.ReadPrefixedString(171780)

                Case StringTable.ReadPrefixedString(24010)
                    resultado = StringTable.ReadPrefixedString(171785)

                Case StringTable.ReadPrefixedString(24215)
                    resultado = StringTable.ReadPrefixedString(171790)

                Case StringTable.ReadPrefixedString(24079)
                    resultado = StringTable.ReadPrefixedString(171795)

                Case StringTable.ReadPrefixedString(24150)
                    resultado = StringTable.ReadPrefixedString(171800)

            End Select

            Return resultado

        End Function

        ''' <summary>
        ''' Builds the key as a plain concatenation in fixed order: day, product code, formatted
        ''' stored value, month, sistema, caja, year, trailing number and suffix. No separators are
        ''' inserted, so the key can only be split again if each piece has a predictable width.
        ''' </summary>
        Public Function BuildLicenseKey(ByVal codigo As String, ByVal sistema As String, ByVal caja As String, ByVal acceso As Utilidades.ConexionBD) As String

            Dim clave As String = ""

            ' These starting values are placeholders; ReadRegistrationDate assigns all three ByRef
            ' outputs unconditionally before they are used.
            Dim dia As String = StringTable.ReadPrefixedString(171805)

            Dim mes As String = StringTable.ReadPrefixedString(171805)

            Dim anyo As String = StringTable.ReadPrefixedString(9100)

            ' Must run first. It may stamp today's date into the database, and the day, month and
            ' year it returns come either from that stored date or from today.
            ReadRegistrationDate(acceso, sistema, caja, dia, mes, anyo)

            Dim codigoProducto As String = LookupCode(codigo)

            ' The stored value is keyed by sistema and caja joined with no separator, then
            ' reshaped by FormatDateValue. If the stored text has fewer separator-delimited parts
            ' than FormatDateValue indexes into, the Split result is indexed out of range and this
            ' throws.
            Dim valor As String = FormatDateValue(ReadStoredValue(acceso, sistema & caja, codigo))

            Dim util As New Utilidades.Utilidades1(acceso, sistema, caja, codigo, "")

            ' Right keeps only the trailing characters of the current number up to the table-read
            ' count. If the number is shorter than that count, Right returns it whole rather than
            ' padding it.
            Dim numero As String = Right(CStr(util.numeroActual(StringTable.ReadPrefixedString(47801))), PayloadReader.ReadInt32(66488))

            ' LookupSuffix covers fewer codes than LookupCode, so for many valid codes this is
            ' empty and the key simply ends with the number.
            Dim sufijo As String = LookupSuffix(codigo)

            Return dia & codigoProducto & valor & mes & sistema & caja & anyo & numero & sufijo

        End Function

        ''' <summary>
        ''' Same first-match lookup as LookupCode but with only fourteen labels; every other code
        ''' yields the empty string.
        ''' </summary>
        Private Function LookupSuffix(ByVal codigo As String) As String

            Dim resultado As String = ""

            Select Case codigo

                Case StringTable.ReadPrefixedString(23908)
                    resultado = StringTable.ReadPrefixedString(11775)

                Case StringTable.ReadPrefixedString(23723)
                    resultado = StringTable.ReadPrefixedString(10982)

                Case StringTable.ReadPrefixedString(23605)
                    resultado = StringTable.ReadPrefixedString(11699)

                Case StringTable.ReadPrefixedString(3960)
                    resultado = StringTable.ReadPrefixedString(11514)

                Case StringTable.ReadPrefixedString(4016)
                    resultado = StringTable.ReadPrefixedString(11719)

                Case StringTable.ReadPrefixedString(23985)
                    resultado = StringTable.ReadPrefixedString(11141)

                Case StringTable.ReadPrefixedString(3985)
                    resultado = StringTable.ReadPrefixedString(11679)

                Case StringTable.ReadPrefixedString(23672)
                    resultado = StringTable.ReadPrefixedString(11619)

                Case StringTable.ReadPrefixedString(23702)
                    resultado = StringTable.ReadPrefixedString(10929)

                Case StringTable.ReadPrefixedString(23588)
                    resultado = StringTable.ReadPrefixedString(11035)

                Case StringTable.ReadPrefixedString(4035)
                    resultado = StringTable.ReadPrefixedString(11293)

                Case StringTable.ReadPrefixedString(23887)
                    resultado = StringTable.ReadPrefixedString(11446)

                Case StringTable.ReadPrefixedString(23966)
                    resultado = StringTable.ReadPrefixedString(11494)

                Case StringTable.ReadPrefixedString(23781)
                    resultado = StringTable.ReadPrefixedString(11659)

            End Select

            Return resultado

        End Function

        ''' <summary>
        ''' Starts from a table-read default and only replaces it when the machine reports a network
        ''' and a ping to the table-read host answers within the table-read timeout, in
        ''' milliseconds. Any exception, such as a ping or name-resolution failure, is swallowed,
        ''' leaving the default.
        ''' </summary>
        Friend Function IsInternetAvailable() As Boolean

            Dim disponible As Boolean = PayloadReader.ReadInt32(66664) <> 0

            Try

                If My.Computer.Network.IsAvailable Then

                    If My.Computer.Network.Ping(StringTable.ReadPrefixedString(171810), PayloadReader.ReadInt32(66668)) Then disponible = PayloadReader.ReadInt32(66672) <> 0

                End If

            Catch ex As Exception

            End Try

            Return disponible

        End Function

        ''' <summary>
        ''' Reads the stored registration date for sistema plus caja and decides whether to
        ''' overwrite it with today. If no row is found, actualizar keeps its table-read initial
        ''' value and fecha stays at now. The outputs are always produced from fecha, whichever path
        ''' was taken.
        ''' </summary>
        Private Sub ReadRegistrationDate(ByVal acceso As Utilidades.ConexionBD, ByVal sistema As String, ByVal caja As String, ByRef dia As String, ByRef mes As String, ByRef anyo As String)

            Dim actualizar As Boolean = PayloadReader.ReadInt32(66676) <> 0

            Dim fecha As Date = Date.Now

            Dim rs As DataTableReader = acceso.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(171837) & sistema & caja & StringTable.ReadPrefixedString(522))

            If rs.Read() Then

                ' A row whose date column is NULL is treated as needing an update, through its own
                ' table-read flag.
                If IsDBNull(rs(StringTable.ReadPrefixedString(171981))) Then

                    actualizar = PayloadReader.ReadInt32(66680) <> 0

                Else

                    ' CDate converts the column value using the current culture's date rules when
                    ' the value is text.
                    fecha = CDate(rs(StringTable.ReadPrefixedString(171981)))

                    ' Both comparisons use .Date, so the time of day is ignored. VB's And does not
                    ' short-circuit, so both Date.Compare calls always run. Date.Compare returns a
                    ' negative, zero or positive result, which is then checked against table-read
                    ' thresholds to test whether today falls outside a window around the stored
                    ' date.
                    If Date.Compare(Date.Now.Date, fecha.Date) < PayloadReader.ReadInt32(66684) And Date.Compare(Date.Now.Date, fecha.AddDays(PayloadReader.ReadDouble(66688)).Date) > PayloadReader.ReadInt32(66696) Then actualizar = PayloadReader.ReadInt32(66700) <> 0

                End If

            End If

            ' The reader is closed before any update, so the read is finished before
            ' Update_BD_Local touches the same record.
            rs.Close()

            If actualizar Then

                fecha = Date.Now

                ' CStr of a date whose time is midnight yields only the culture's short date text,
                ' so the stored value carries no time part. fecha was reset to now just above, so
                ' the outputs match what was written.
                acceso.Update_BD_Local(StringTable.ReadPrefixedString(19952), StringTable.ReadPrefixedString(172016) & CStr(Date.Now.Date) & StringTable.ReadPrefixedString(20006), "", PayloadReader.ReadInt32(66704) <> 0, StringTable.ReadPrefixedString(20009) & sistema & caja & StringTable.ReadPrefixedString(522), PayloadReader.ReadInt32(66708) <> 0, "", "", "", PayloadReader.ReadInt32(66712))

            End If

            dia = CStr(fecha.Day)

            mes = CStr(fecha.Month)

            ' Keeps the tail of the four-digit year from a table-read start index. An index past
            ' the string's length would throw ArgumentOutOfRangeException.
            anyo = fecha.Year.ToString().Substring(PayloadReader.ReadInt32(66716))

            ' The prefix is added only when the length equals the table-read value exactly, and
            ' day and month are checked independently of each other.
            If dia.Length = PayloadReader.ReadInt32(66720) Then dia = StringTable.ReadPrefixedString(9105) & dia

            If mes.Length = PayloadReader.ReadInt32(66724) Then mes = StringTable.ReadPrefixedString(9105) & mes

        End Sub

        ''' <summary>
        ''' Splits the same input three times with the same separator and picks one part each time.
        ''' Each part is conditionally prefixed, then the three are joined with no separator. When a
        ''' Split limit is set, the last array element holds the unsplit remainder of the string.
        ''' </summary>
        Private Function FormatDateValue(ByVal valor As String) As String

            Dim parte1 As String = Split(valor, StringTable.ReadPrefixedString(9648), PayloadReader.ReadInt32(66728), CType(PayloadReader.ReadInt32(66732), CompareMethod))(PayloadReader.ReadInt32(66736))

            Dim parte2 As String = Split(valor, StringTable.ReadPrefixedString(9648), PayloadReader.ReadInt32(66740), CType(PayloadReader.ReadInt32(66744), CompareMethod))(PayloadReader.ReadInt32(66748))

            Dim parte3 As String = Split(valor, StringTable.ReadPrefixedString(9648), PayloadReader.ReadInt32(66752), CType(PayloadReader.ReadInt32(66756), CompareMethod))(PayloadReader.ReadInt32(66760))

            ' Each part is prefixed only when its length matches its own table-read value, so
            ' parts of other lengths pass through unchanged.
            If Len(parte1) = PayloadReader.ReadInt32(66764) Then parte1 = StringTable.ReadPrefixedString(9105) & parte1

            If Len(parte2) = PayloadReader.ReadInt32(66768) Then parte2 = StringTable.ReadPrefixedString(9105) & parte2

            If Len(parte3) = PayloadReader.ReadInt32(66772) Then parte3 = StringTable.ReadPrefixedString(9105) & parte3

            Return parte1 & parte2 & parte3

        End Function

        ''' <summary>
        ''' Looks up the row for clave and reshapes one column into three pieces joined by the
        ''' separator. The slicing chosen depends on the value's length and, for one length, on the
        ''' code. Returns the empty string when no row exists or when the separator test fails on
        ''' the raw text.
        ''' </summary>
        Public Function ReadStoredValue(ByVal acceso As Utilidades.ConexionBD, ByVal clave As String, ByVal codigo As String) As String

            Dim valor As String = ""

            Dim rs As DataTableReader = acceso.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(172053) & clave & StringTable.ReadPrefixedString(522))

            If rs.Read() Then

                ' ToString turns a DBNull column into the empty string rather than throwing.
                valor = rs(StringTable.ReadPrefixedString(28048)).ToString()

                ' The Contains result is compared with a table-read Boolean, so which values get
                ' reshaped, those with or those without the separator, is set by that flag.
                If valor.Contains(StringTable.ReadPrefixedString(9648)) = (PayloadReader.ReadInt32(66776) <> 0) Then

                    If valor.Length = PayloadReader.ReadInt32(66780) Then

                        ' Substring is zero-based but Mid is one-based, so offsets in these two
                        ' calls differ by one for the same character. The final piece is the last
                        ' N characters, taken by subtracting N from the length. Substring throws
                        ' if the text is too short, while Mid returns an empty string for a start
                        ' past the end.
                        valor = valor.Substring(PayloadReader.ReadInt32(66792), PayloadReader.ReadInt32(66796)) & StringTable.ReadPrefixedString(9648) & Mid(CStr(rs(StringTable.ReadPrefixedString(28048))), PayloadReader.ReadInt32(66808), PayloadReader.ReadInt32(66812)) & StringTable.ReadPrefixedString(9648) & rs(StringTable.ReadPrefixedString(28048)).ToString().Substring(rs(StringTable.ReadPrefixedString(28048)).ToString().Length - PayloadReader.ReadInt32(66824))

                    ElseIf valor.Length = PayloadReader.ReadInt32(66828) Then

                        ' Two values of the same length are sliced differently depending on
                        ' whether codigo contains one particular table-read code.
                        If codigo.Contains(StringTable.ReadPrefixedString(2037)) Then

                            valor = valor.Substring(PayloadReader.ReadInt32(66840), PayloadReader.ReadInt32(66844)) & StringTable.ReadPrefixedString(9648) & Mid(CStr(rs(StringTable.ReadPrefixedString(28048))), PayloadReader.ReadInt32(66856), PayloadReader.ReadInt32(66860)) & StringTable.ReadPrefixedString(9648) & rs(StringTable.ReadPrefixedString(28048)).ToString().Substring(rs(StringTable.ReadPrefixedString(28048)).ToString().Length - PayloadReader.ReadInt32(66872))

                        Else

                            valor = valor.Substring(PayloadReader.ReadInt32(66884), PayloadReader.ReadInt32(66888)) & StringTable.ReadPrefixedString(9648) & Mid(CStr(rs(StringTable.ReadPrefixedString(28048))), PayloadReader.ReadInt32(66900), PayloadReader.ReadInt32(66904)) & StringTable.ReadPrefixedString(9648) & rs(StringTable.ReadPrefixedString(28048)).ToString().Substring(rs(StringTable.ReadPrefixedString(28048)).ToString().Length - PayloadReader.ReadInt32(66916))

                        End If

                    Else

                        ' For any other length, the middle piece is cut from inside a tail of the
                        ' string instead of from a fixed position in the whole value.
                        valor = rs(StringTable.ReadPrefixedString(28048)).ToString().Substring(PayloadReader.ReadInt32(66928), PayloadReader.ReadInt32(66932)) & StringTable.ReadPrefixedString(9648) & rs(StringTable.ReadPrefixedString(28048)).ToString().Substring(rs(StringTable.ReadPrefixedString(28048)).ToString().Length - PayloadReader.ReadInt32(66944)).Substring(PayloadReader.ReadInt32(66948), PayloadReader.ReadInt32(66952)) & StringTable.ReadPrefixedString(9648) & rs(StringTable.ReadPrefixedString(28048)).ToString().Substring(rs(StringTable.ReadPrefixedString(28048)).ToString().Length - PayloadReader.ReadInt32(66964))

                    End If

                End If

            End If

            Return valor

        End Function

        ''' <summary>
        ''' Derives an upper-cased database name from the data source's file name, taking one
        ''' separator-delimited part of it. When the lower-cased connection string contains either
        ''' of two table-read markers, it uses the connection's Database property instead.
        ''' </summary>
        Public Function GetDatabaseName(ByVal conexion As OleDbConnection) As String

            Dim nombre As String = ""

            nombre = Split(Path.GetFileName(conexion.DataSource), StringTable.ReadPrefixedString(9648), PayloadReader.ReadInt32(66968), CType(PayloadReader.ReadInt32(66972), CompareMethod))(PayloadReader.ReadInt32(66976))

            ' LCase makes the marker test case-insensitive. Or evaluates both Contains calls even
            ' when the first already matches.
            If LCase(conexion.ConnectionString).Contains(StringTable.ReadPrefixedString(9651)) Or LCase(conexion.ConnectionString).Contains(StringTable.ReadPrefixedString(9660)) Then nombre = conexion.Database

            Return UCase(nombre)

        End Function

        ''' <summary>
        ''' Reads a fixed-layout registration file from the application directory. If the two
        ''' length-prefixed values match the backup directory and file name, the embedded code
        ''' matches, and the date test passes, it clears the stored registration, records the new
        ''' one and deletes the file. If any check fails, nothing changes and the file stays in
        ''' place.
        ''' </summary>
        Public Sub ApplyRegistrationFile(ByVal acceso As Utilidades.ConexionBD, ByVal LicenseInfo As Utilidades.Utilidades1, ByVal codigo As String)

            Dim ruta As String = DatabaseHelper.AppDirectory & StringTable.ReadPrefixedString(66287)
            Dim contenido As String = ""
            Dim longitud1 As Integer
            Dim valor1 As String
            Dim longitud2 As Integer
            Dim valor2 As String
            Dim clave As String = ""

            If File.Exists(ruta) Then

                contenido = File.ReadAllText(ruta)

                ' Each field sits at a table-read position read with one-based Mid. The first two
                ' values take their lengths from numeric length fields stored in the file, so
                ' those lengths must parse with CInt or InvalidCastException is thrown.
                longitud1 = CInt(Mid(contenido, PayloadReader.ReadInt32(66980), PayloadReader.ReadInt32(66984)))

                valor1 = Mid(contenido, PayloadReader.ReadInt32(66988), longitud1)

                longitud2 = CInt(Mid(contenido, PayloadReader.ReadInt32(66992), PayloadReader.ReadInt32(66996)))

                valor2 = Mid(contenido, PayloadReader.ReadInt32(67000), longitud2)

                ' Both values must equal the current DatabaseHelper values exactly, so a file made
                ' for another backup location is ignored.
                If DatabaseHelper.BackupDirectory = valor1 And DatabaseHelper.BackupFileName = valor2 Then

                    Dim codigoLicencia As Integer = CInt(Mid(contenido, PayloadReader.ReadInt32(67020), PayloadReader.ReadInt32(67024)))

                    Dim mes As Integer = CInt(Mid(contenido, PayloadReader.ReadInt32(67028), PayloadReader.ReadInt32(67032)))

                    Dim dia As Integer = CInt(Mid(contenido, PayloadReader.ReadInt32(67036), PayloadReader.ReadInt32(67040)))

                    ' The year field is stored short and completed by prefixing a table-read
                    ' string before parsing.
                    Dim anyo As Integer = CInt(StringTable.ReadPrefixedString(57609) & Mid(contenido, PayloadReader.ReadInt32(67044), PayloadReader.ReadInt32(67048)))

                    ' The Date constructor throws ArgumentOutOfRangeException for an impossible
                    ' combination such as month 13 or day 31 in a 30-day month, so a malformed
                    ' file fails here rather than being skipped.
                    Dim fecha As New Date(anyo, mes, dia)

                    Dim diaLimite As Integer = CInt(Mid(contenido, PayloadReader.ReadInt32(67052), PayloadReader.ReadInt32(67056)))

                    Dim mesLimite As Integer = CInt(Mid(contenido, PayloadReader.ReadInt32(67060), PayloadReader.ReadInt32(67064)))

                    Dim anyoLimite As Integer = CInt(StringTable.ReadPrefixedString(57609) & Mid(contenido, PayloadReader.ReadInt32(67068), PayloadReader.ReadInt32(67072)))

                    Dim fechaLimite As New Date(anyoLimite, mesLimite, diaLimite)

                    Dim dias As Integer = PayloadReader.ReadInt32(67076)

                    Dim aplicado As Boolean = PayloadReader.ReadInt32(67080) <> 0

                    ' A code that LookupCode cannot resolve gives an empty string, and CInt("")
                    ' throws InvalidCastException before any comparison is made.
                    If CInt(LookupCode(codigo)) = codigoLicencia Then

                        ' The limit date is shifted by a table-read number of days and compared
                        ' with the current time, including its time of day, and the sign test is
                        ' matched against a table-read Boolean.
                        If (Date.Compare(Date.Now, fechaLimite.AddDays(dias)) > PayloadReader.ReadInt32(67084)) = (PayloadReader.ReadInt32(67088) <> 0) Then

                            aplicado = PayloadReader.ReadInt32(67092) <> 0

                            ' Existing registration rows are deleted before RegOk writes the new
                            ' registration, so the new entries are not mixed with old ones.
                            DeleteRegistration()

                            clave = FormatTicks(fecha, PayloadReader.ReadInt32(67096))

                            Dim vacio As String = StringTable.ReadPrefixedString(11174)

                            ' Day and month are joined without padding here, unlike in
                            ' ReadRegistrationDate, so single-digit parts stay one character long.
                            Dim subclave As String = fecha.Year.ToString().Substring(PayloadReader.ReadInt32(67108)) & StringTable.ReadPrefixedString(3441) & CStr(fecha.Day) & StringTable.ReadPrefixedString(3441) & CStr(fecha.Month) & StringTable.ReadPrefixedString(3441) & vacio

                            ' The same subkey is registered under two different table-read names,
                            ' then RegOkWin is called with no arguments.
                            LicenseInfo.RegOk(subclave, StringTable.ReadPrefixedString(47801), "")

                            LicenseInfo.RegOk(subclave, StringTable.ReadPrefixedString(62953), "")

                            LicenseInfo.RegOkWin()

                            ' These files are removed only if present, but the registration file
                            ' itself is always killed last, so each file is consumed once it has
                            ' been applied.
                            If File.Exists(DatabaseHelper.AppDirectory & StringTable.ReadPrefixedString(172176)) Then Kill(DatabaseHelper.AppDirectory & StringTable.ReadPrefixedString(172176))

                            If File.Exists(DatabaseHelper.AppDirectory & StringTable.ReadPrefixedString(172221)) Then Kill(DatabaseHelper.AppDirectory & StringTable.ReadPrefixedString(172221))

                            Kill(ruta)

                        End If

                    End If

                End If

            End If

        End Sub

        ''' <summary>
        ''' Splits on the character whose code is table-read, takes one part and a fixed slice of
        ''' it. Any failure, such as too few parts or a slice past the end, is swallowed and returns
        ''' the table-read default.
        ''' </summary>
        Private Function GetDatePart(ByVal texto As String) As String

            Dim resultado As String = StringTable.ReadPrefixedString(11174)

            Try

                Dim parte As String = texto.Split(ChrW(PayloadReader.ReadInt32(67144)))(PayloadReader.ReadInt32(67148))

                resultado = parte.Substring(PayloadReader.ReadInt32(67152), PayloadReader.ReadInt32(67156))

            Catch ex As Exception

            End Try

            Return resultado

        End Function

        ''' <summary>
        ''' Hex renders the tick count in uppercase hexadecimal with no prefix. Then a separator and
        ''' the decimal number are appended, so a number of 7 makes the text end in the separator
        ''' followed by 7.
        ''' </summary>
        Private Function FormatTicks(ByVal fecha As Date, ByVal numero As Integer) As String

            Dim resultado As String = ""

            resultado = Hex(fecha.Ticks) & StringTable.ReadPrefixedString(11639) & CStr(numero)

            Return resultado

        End Function

        ''' <summary>
        ''' Builds the delete statement from BackupDirectory plus FileSuffix. It switches to an
        ''' alternate statement when the connection string contains either of two markers; the first
        ''' marker is the same one GetDatabaseName checks. ExecuteNonQuery needs
        ''' DatabaseHelper.Connection to be open already, or it throws InvalidOperationException.
        ''' </summary>
        Private Sub DeleteRegistration()

            Dim sSQL As String = StringTable.ReadPrefixedString(57614) & DatabaseHelper.BackupDirectory & FileSuffix & StringTable.ReadPrefixedString(522)

            If LCase(DatabaseHelper.Connection.ConnectionString).Contains(StringTable.ReadPrefixedString(9651)) Or LCase(DatabaseHelper.Connection.ConnectionString).Contains(StringTable.ReadPrefixedString(57770)) Then sSQL = StringTable.ReadPrefixedString(57787) & DatabaseHelper.BackupDirectory & FileSuffix & StringTable.ReadPrefixedString(522)

            Dim comando As New OleDbCommand(sSQL, DatabaseHelper.Connection)

            Dim filas As Integer = comando.ExecuteNonQuery()

        End Sub

    End Module

End Namespace
