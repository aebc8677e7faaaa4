''' <summary>
''' Program-wide settings, licence and trial state, and the routines that read and write the
''' program's own files (jalvera.ini, the language files, the cylinder catalogue cyl.rdb).
''' </summary>
Module mdl_basic_ini

    Public sLanguage As String = "ger"
    Public bExpired As Boolean, bShareware As Boolean = True
    Public iDateDiff As Integer, lRuns As Long
    Public iDB_FileVersion As Integer
    Public bSetAutoUpdateCheck As Boolean, bUpdateCheck_manuell As Boolean, bUpdateCheck_ShowMessage As Boolean
    ' The maker's web server with the version file and the catalogue (a setting in jalvera.ini).
    Public sUpdateServer As String

    ' Licence check (frm_jalvera_register): a character of the product string at position y of
    ' sKey(1) is replaced by the character at y of sKey(2) rotated by the pass number.
    Public sKey() As String = {"", " ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyzÄÖÜäöüß0123456789.-&",
                               "WH5R67V8IOE9QF8SCP9G704J2VSE7DMQ3YJ2XF09P8OPLUF155H4EJWRDQF5T3C0ID07URL2SWNTF3CS"}
    ' The characters that the register dialog's boxes take, each with Backspace.
    Public sTXT_KdName As String = " ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyzÄÖÜäöüß0123456789.-&" & Chr(8)
    Public sTXT_KdNr As String = "0123456789" & Chr(8)
    Public sTXT_Key As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789" & Chr(8)
    Public sProductID As String, sKdName7 As String, sProdKey As String, sXKey As String, sErfKey As String
    Public iLKey As Integer, iPass As Integer, iRegErrNr As Integer, sLicNr As String
    Public bRegSuccess As Boolean, bLicWriteError As Boolean, bLic_STE_CheckError As Boolean, bLic_STE_Expired As Boolean
    Public sKdName As String = "", sKdNr As String = "", sLicenseKey As String = ""
    Public sLicenseDate As String = "", sLicenseDate2 As String = ""

    ' Order assistant (frm_jalvera_orderform) and the prices of the version check
    Public sOA_KdNr As String = "", sOA_Country As String = "", sOA_Anrede As String = "", sOA_Company As String = ""
    Public sOA_Vorname As String = "", sOA_Name As String = "", sOA_Street As String = "", sOA_ZIP As String = ""
    Public sOA_City As String = "", sOA_Email As String = "", sOA_Register As String = "", sOA_Remarks As String = ""
    Public dOA_LicAnz As Decimal, dOA_ULicAnz As Decimal, dOA_EP As Decimal, dOA_UEP As Decimal, dOA_NN As Decimal, dOA_GP As Decimal
    Public iOA_Payment As Integer, bOA_InfoMail As Boolean
    Public sVC_Price As String = "", sVC_UPrice As String = "", sVC_NN As String = "", sVC_Post As String = ""

#Region "jalvera.ini"

    ''' <summary>
    ''' Writes the settings, one per row: name in column 0, value in column 1.
    ''' </summary>
    Public Sub Ini_Save(ByVal sFName As String)
        Dim i As Integer

        ReDim sDB_Field(19999, 99)
        Ini_Row(0, "language", sLanguage)
        Ini_Row(1, "decimals", iDec.ToString)
        Ini_Row(2, "loadlast", bLoadLast.ToString)
        For i = 0 To 3
            Ini_Row(3 + i, "recent" & i.ToString, sRecent4(i))
        Next i
        Ini_Row(7, "versioncheck", bSetAutoUpdateCheck.ToString)
        Ini_Row(8, "unit_q", iUnit_Q_Index.ToString)
        Ini_Row(9, "unit_c", iUnit_C_Index.ToString)
        Ini_Row(10, "unit_p_input", iUnit_P_IndexI.ToString)
        Ini_Row(11, "unit_p_result", iUnit_P_IndexR.ToString)
        For i = 1 To 22
            Ini_Row(11 + i, "colwidth" & i.ToString, iMain_ColWidth(i).ToString)
        Next i
        Ini_Row(34, "server", sUpdateServer)
        DB_Save(sFName, vbTab, 34, 1)
    End Sub

    Private Sub Ini_Row(ByVal iRow As Integer, ByVal sName As String, ByVal sValue As String)
        sDB_Field(iRow, 0) = sName
        sDB_Field(iRow, 1) = sValue
    End Sub

    ''' <summary>
    ''' Reads what Ini_Save wrote; without the file (first start) the defaults stay.
    ''' </summary>
    Public Sub Ini_Load(ByVal sFName As String)
        Dim i As Integer

        sLanguage = "ger"
        iDec = 2
        bLoadLast = False
        bSetAutoUpdateCheck = False
        sUpdateServer = "http://www.lormelin.de/products/jalvera/"
        iUnit_Q_Index = 1
        iUnit_C_Index = 1
        iUnit_P_IndexI = 3
        iUnit_P_IndexR = 2
        For i = 0 To 3
            sRecent4(i) = ""
        Next i
        For i = 1 To 22
            iMain_ColWidth(i) = 120
        Next i
        iMain_ColWidth(1) = 60
        iMain_ColWidth(2) = 60
        iMain_ColWidth(22) = 200

        If FileExists(sFName) = False Then Exit Sub

        ReDim sDB_Field(19999, 99)
        DB_Load(sFName, vbTab)
        If sDB_Field(0, 1) = "eng" Then sLanguage = "eng"
        iDec = CInt(Val(sDB_Field(1, 1)))
        bLoadLast = (sDB_Field(2, 1) = "True")
        For i = 0 To 3
            sRecent4(i) = sDB_Field(3 + i, 1)
        Next i
        bSetAutoUpdateCheck = (sDB_Field(7, 1) = "True")
        If Val(sDB_Field(8, 1)) > 0 Then iUnit_Q_Index = CInt(Val(sDB_Field(8, 1)))
        If Val(sDB_Field(9, 1)) > 0 Then iUnit_C_Index = CInt(Val(sDB_Field(9, 1)))
        If Val(sDB_Field(10, 1)) > 0 Then iUnit_P_IndexI = CInt(Val(sDB_Field(10, 1)))
        If Val(sDB_Field(11, 1)) > 0 Then iUnit_P_IndexR = CInt(Val(sDB_Field(11, 1)))
        For i = 1 To 22
            If Val(sDB_Field(11 + i, 1)) > 0 Then iMain_ColWidth(i) = CInt(Val(sDB_Field(11 + i, 1)))
        Next i
        If sDB_Field(34, 1) <> "" Then sUpdateServer = sDB_Field(34, 1)
    End Sub

#End Region

#Region "Language"

    ''' <summary>
    ''' Reads data\lang_ger.txt or data\lang_eng.txt. Each line is tab-separated: the name of the
    ''' text table (sLX_ without its prefix), the index, then the text. MSG lines and the unit
    ''' tables Unit_Q, Unit_C and Unit_P carry their columns 1, 2, ... one after the other.
    ''' </summary>
    Public Sub LanguageFile_Load()
        Dim sFile As String = Application.StartupPath & "\data\lang_" & sLanguage & ".txt"
        Dim s() As String
        Dim i, j As Integer

        iUnit_Q_Count = 0
        iUnit_C_Count = 0
        iUnit_P_Count = 0

        For Each sLine As String In IO.File.ReadAllLines(sFile, System.Text.Encoding.UTF8)
            s = sLine.Split(vbTab)
            If s.Length < 3 Then Continue For
            i = CInt(Val(s(1)))
            Select Case s(0)
                Case "MSG"
                    For j = 2 To s.Length - 1
                        sLX_MSG(i, j - 1) = s(j)
                    Next j
                Case "Unit_Q"
                    Unit_Set(sUnit_Q, i, s)
                    If i > iUnit_Q_Count Then iUnit_Q_Count = i
                Case "Unit_C"
                    Unit_Set(sUnit_C, i, s)
                    If i > iUnit_C_Count Then iUnit_C_Count = i
                Case "Unit_P"
                    Unit_Set(sUnit_P, i, s)
                    If i > iUnit_P_Count Then iUnit_P_Count = i
                Case Else
                    LX_Table(s(0))(i) = s(2)
            End Select
        Next
    End Sub

    Private Sub Unit_Set(ByVal sUnit(,) As String, ByVal i As Integer, ByVal s() As String)
        For j As Integer = 2 To s.Length - 1
            sUnit(i, j - 1) = s(j)
        Next j
    End Sub

    Private Function LX_Table(ByVal sName As String) As String()
        Select Case sName
            Case "General" : Return sLX_General
            Case "Register_Header_Label_Buttons" : Return sLX_Register_Header_Label_Buttons
            Case "OrderAssistant" : Return sLX_OrderAssistant
            Case "Settings_Header_Label_Buttons" : Return sLX_Settings_Header_Label_Buttons
            Case "Main_MenuBar" : Return sLX_Main_MenuBar
            Case "Main_ToolBar" : Return sLX_Main_ToolBar
            Case "Main_Header_Label_Buttons" : Return sLX_Main_Header_Label_Buttons
            Case "CylLabel" : Return sLX_CylLabel
            Case "Results" : Return sLX_Results
            Case "PrintProject" : Return sLX_PrintProject
            Case "DB_Update" : Return sLX_DB_Update
            Case "PDescr" : Return sLX_PDescr
            Case "Cyl_MenuStrip" : Return sLX_Cyl_MenuStrip
            Case "Cyl_ToolStrip" : Return sLX_Cyl_ToolStrip
            Case "Cyl_Header_Label" : Return sLX_Cyl_Header_Label
            Case "Cyl_Buttons" : Return sLX_Cyl_Buttons
            Case "Cyl_DGV_Columns" : Return sLX_Cyl_DGV_Columns
            Case "Tool_Derf" : Return sLX_Tool_Derf
            Case "Tool_Knickung" : Return sLX_Tool_Knickung
            Case "Tool_UnitConv" : Return sLX_Tool_UnitConv
            Case "JALVERA_DGV_Columns" : Return sLX_JALVERA_DGV_Columns
        End Select
        Throw New ArgumentException("unknown text table " & sName)
    End Function

#End Region

#Region "Cylinder catalogue"

    ''' <summary>
    ''' Reads cyl.rdb: row 0 holds the name and the catalogue version; each type follows as a row
    ''' "type", maker, designation, suffix, long name, link, option, option 2, body code, rod
    ''' code, action code, left and right rod shape, number of sizes, and that many size rows with
    ''' the columns 0 to 13 that sCylTypeField keeps.
    ''' </summary>
    Public Sub Cyl_Load(ByVal sFName As String)
        Dim i, j, k, iRow As Integer

        ReDim sDB_Field(19999, 99)
        DB_Load(sFName, vbTab)
        iDB_FileVersion = CInt(Val(sDB_Field(0, 1)))

        iCylType_Count = 0
        iRow = 1
        Do While sDB_Field(iRow, 0) = "type"
            iCylType_Count += 1
            i = iCylType_Count
            sCylHerst(i) = sDB_Field(iRow, 1)
            sCylBez(i) = sDB_Field(iRow, 2)
            sCylBez2(i) = sDB_Field(iRow, 3)
            sCylBezLang(i) = sDB_Field(iRow, 4)
            sCylLink(i) = sDB_Field(iRow, 5)
            sCylOption(i) = sDB_Field(iRow, 6)
            sCylOption2(i) = sDB_Field(iRow, 7)
            iCylTyp_RdFl(i) = CInt(Val(sDB_Field(iRow, 8)))
            iCylTyp_KS(i) = CInt(Val(sDB_Field(iRow, 9)))
            iCylTyp_wirkend(i) = CInt(Val(sDB_Field(iRow, 10)))
            iCylTyp_KS_li(i) = CInt(Val(sDB_Field(iRow, 11)))
            iCylTyp_KS_re(i) = CInt(Val(sDB_Field(iRow, 12)))
            iCylBG_Anz(i) = CInt(Val(sDB_Field(iRow, 13)))
            For j = 1 To iCylBG_Anz(i)
                For k = 0 To 13
                    sCylTypeField(i, j, k) = sDB_Field(iRow + j, k)
                Next k
            Next j
            iRow = iRow + iCylBG_Anz(i) + 1
        Loop
    End Sub

#End Region

#Region "Trial"

    ''' <summary>
    ''' Counts the start and the days left of the 30-day trial. jalvera.run in the user's data
    ''' folder keeps the date of the first start, the latest date seen and the number of starts; a
    ''' date before the latest one seen (a clock set back) ends the trial.
    ''' </summary>
    Public Sub Trial_Check()
        Dim sFile As String = sAppDataFolder & "\PneumaCalc\jalvera.run"
        Dim sToday As String = Today.ToString("yyyyMMdd")
        Dim dFirst As Date

        ReDim sDB_Field(19999, 99)
        If FileExists(sFile) Then DB_Load(sFile, vbTab)
        If Len(sDB_Field(0, 1)) <> 8 Then
            sDB_Field(0, 1) = sToday
            sDB_Field(1, 1) = sToday
        End If
        lRuns = CLng(Val(sDB_Field(2, 1))) + 1

        dFirst = Date.ParseExact(sDB_Field(0, 1), "yyyyMMdd", Globalization.CultureInfo.InvariantCulture)
        iDateDiff = CInt(30 - DateDiff(DateInterval.Day, dFirst, Today))
        If sToday < sDB_Field(1, 1) Then
            iDateDiff = 0
        Else
            sDB_Field(1, 1) = sToday
        End If

        sDB_Field(0, 0) = "first"
        sDB_Field(1, 0) = "last"
        sDB_Field(2, 0) = "runs"
        sDB_Field(2, 1) = lRuns.ToString
        DB_Save(sFile, vbTab, 2, 1)
    End Sub

#End Region

#Region "Licence"

    ''' <summary>
    ''' Reads the licence file rpcreg.ini at the start; a first start writes it with empty name,
    ''' number and key. The program is registered (bShareware False) only when the stored key passes
    ''' License_Check; a company licence (number 71) has expired once its date has passed.
    ''' </summary>
    Public Sub License_Load()
        Dim sFile As String = sAppDataFolder & "\PneumaCalc\rpcreg.ini"
        Dim dDate As Date

        bShareware = True
        bLic_STE_Expired = False
        If FileExists(sFile) = False Then
            sKdName = ""
            sKdNr = ""
            sLicenseKey = ""
            sLicNr = ""
            SW_Register()
        End If

        ReDim sDB_Field(19999, 99)
        DB_Load(sFile, vbTab)
        sKdName = sDB_Field(0, 1) & ""
        sKdNr = sDB_Field(1, 1) & ""
        sLicenseKey = sDB_Field(2, 1) & ""
        sLicenseDate = sDB_Field(3, 1) & ""
        License_DateDecode()

        License_Check()
        If iRegErrNr <> 0 Then
            sLicNr = ""
            Exit Sub
        End If
        bShareware = False
        If Val(sLicNr) = 71 Then
            bLic_STE_Expired = Not (Date.TryParseExact(sLicenseDate2, "dd.MM.yyyy", Globalization.CultureInfo.InvariantCulture,
                                                       Globalization.DateTimeStyles.None, dDate) AndAlso dDate >= Today)
        End If
    End Sub

    ''' <summary>
    ''' Writes rpcreg.ini in the layout frm_jalvera_info reads: name, customer number, key and
    ''' licence date in column 1 of rows 0 to 3. A company licence (71) runs for a year from today;
    ''' its date is stored as frm_jalvera_info decodes it. bLicWriteError tells that the file could
    ''' not be written.
    ''' </summary>
    Public Sub SW_Register()
        Dim sFile As String = sAppDataFolder & "\PneumaCalc\rpcreg.ini"

        sLicenseDate = ""
        If Val(sLicNr) = 71 Then
            For Each c As Char In Today.AddYears(1).ToString("dd.MM.yyyy", Globalization.CultureInfo.InvariantCulture)
                sLicenseDate = sLicenseDate & Chr(Asc(c) + 17)
            Next
        End If

        ReDim sDB_Field(19999, 99)
        Ini_Row(0, "name", sKdName)
        Ini_Row(1, "customer", sKdNr)
        Ini_Row(2, "key", sLicenseKey)
        Ini_Row(3, "date", sLicenseDate)
        DB_Save(sFile, vbTab, 3, 1)
        bLicWriteError = Not (FileExists(sFile) AndAlso IO.File.ReadAllText(sFile).Contains(vbTab & sLicenseKey & vbCrLf))
    End Sub

    ''' <summary>
    ''' The licence check of the register dialog and of the start: checks sKdName, sKdNr and
    ''' sLicenseKey against the key tables; iRegErrNr stays 0 when the key fits (sLicNr is then the
    ''' licence number), else it is 1 (no name), 2 (customer number too short) or 9 (wrong key).
    ''' </summary>
    Public Sub License_Check()
        sProductID = "JALVERA"
        iRegErrNr = 0
        If (sKdName.Length < 1) Then
            iRegErrNr = 1
        Else
            ' Pads with spaces, then cuts to exactly 7 characters, e.g. "Meier" becomes "Meier  "
            ' and "Schneiderei" becomes "Schneid".
            sKdName7 = sKdName + "       "
            sKdName7 = Mid(sKdName7, 1, 7)
            ' With MaxLength 5 on the box, this means exactly five digits.
            If (sKdNr.Length < 5) Then
                iRegErrNr = 2
            Else

                iLKey = sKey(2).Length
                iPass = 0
Passchk:
                ' Rebuilt on every pass because sProdKey is overwritten with the mapped key
                ' further down. "JALVERA" + 7 name characters + 5 digits gives the 15 characters the
                ' loops below expect.
                sProdKey = sProductID + sKdName7 + sKdNr
                Dim sStr1, sStr2 As String
                ' Rotates sKey(2) right by iPass characters. Pass 0 leaves it unchanged; with a
                ' length of 80 and iPass 3, the last 3 characters move to the front. sKey(2) must
                ' be at least 74 long, the largest rotation used, or Substring throws.
                sStr1 = sKey(2).Substring(iLKey - iPass, iPass)
                sStr2 = sKey(2).Substring(0, iLKey - iPass)
                sXKey = sStr1 + sStr2
                iPass = iPass + 1
                ' iPass is already incremented here, so sLicNr is the 1-based pass number. Str
                ' adds a leading space, which Val ignores further down.
                sLicNr = Str(iPass)

                sErfKey = ""
                Dim x As Integer
                ' Each product character is replaced by the character of the rotated key at the
                ' same position it has in sKey(1). A character missing from sKey(1) adds nothing,
                ' and a repeated one adds more than one, so sErfKey can end up longer or shorter
                ' than 15.
                For x = 1 To 15
                    Dim y As Integer
                    For y = 1 To Len(sKey(1))
                        If (Mid(sProdKey, x, 1) = Mid(sKey(1), y, 1)) Then
                            sErfKey = sErfKey + Mid(sXKey, y, 1)
                        End If
                    Next
                Next

                sProdKey = sErfKey
                sErfKey = ""
                ' Fixed reordering of the 15 mapped characters. Mid past the end returns an empty
                ' string, so a short sErfKey yields a shorter result instead of an error.
                sErfKey = sErfKey + Mid(sProdKey, 6, 1)
                sErfKey = sErfKey + Mid(sProdKey, 3, 1)
                sErfKey = sErfKey + Mid(sProdKey, 9, 1)
                sErfKey = sErfKey + Mid(sProdKey, 11, 1)
                sErfKey = sErfKey + Mid(sProdKey, 5, 1)
                sErfKey = sErfKey + Mid(sProdKey, 1, 1)
                sErfKey = sErfKey + Mid(sProdKey, 10, 1)
                sErfKey = sErfKey + Mid(sProdKey, 13, 1)
                sErfKey = sErfKey + Mid(sProdKey, 2, 1)
                sErfKey = sErfKey + Mid(sProdKey, 15, 1)
                sErfKey = sErfKey + Mid(sProdKey, 12, 1)
                sErfKey = sErfKey + Mid(sProdKey, 4, 1)
                sErfKey = sErfKey + Mid(sProdKey, 8, 1)
                sErfKey = sErfKey + Mid(sProdKey, 14, 1)
                sErfKey = sErfKey + Mid(sProdKey, 7, 1)

                Dim x1 As Integer
                    ' Any single mismatched position rejects this pass. A short entered code
                    ' compares as empty strings at the missing positions.
                    For x1 = 1 To 15
                        If Mid(sErfKey, x1, 1) = Mid(sLicenseKey, x1, 1) Then
                        Else
                            iRegErrNr = 9
                        End If
                    Next

                ' Retries with the next rotation. After 75 failed passes the code is rejected with
                ' error 9.
                If iRegErrNr = 9 Then
                    If (iPass = 75) Then
                        'wrong key
                    Else
                        ' Cleared so the next pass starts without the previous mismatch.
                        iRegErrNr = 0
                        GoTo Passchk
                    End If
                End If

            End If
        End If
    End Sub

    ''' <summary>Decodes the stored licence date sLicenseDate into sLicenseDate2 ("-" when there is none).</summary>
    Public Sub License_DateDecode()
        Dim a As Integer
        Dim s As String
        Dim i As Integer

        sLicenseDate2 = ""
        ' Only a date of exactly 10 characters is decoded; any other length, including empty,
        ' shows "-".
        If sLicenseDate.Length = 10 Then
            For i = 1 To 10
                s = Mid(sLicenseDate, i, 1)
                ' Each stored character is shifted down by 17 code points, so "A" (65) becomes "0"
                ' (48).
                a = Asc(s) - 17
                ' Positions 3 and 6 always become "." (46), whatever is stored there.
                If i = 3 Then a = 46 ' "." in Datum
                If i = 6 Then a = 46 ' nochmal "." in Datum
                sLicenseDate2 = sLicenseDate2 & Chr(a)
            Next i
        Else
            sLicenseDate2 = "-"
        End If
    End Sub

#End Region

#Region "Documents and links"

    ''' <summary>
    ''' Hands a document or an address to the desktop. Where the runtime's shell-execute fails (it
    ''' does under Mono), the desktop's opener xdg-open gets the target as its argument.
    ''' </summary>
    Public Sub BASIC_Open(ByVal sTarget As String)
        Try
            Process.Start(sTarget)
        Catch ex As System.ComponentModel.Win32Exception
            Process.Start(New ProcessStartInfo("xdg-open") With {.UseShellExecute = False, .Arguments = """" & sTarget & """"})
        End Try
    End Sub

    ''' <summary>The file docs\sName_ger or docs\sName_eng of the program, after the language.</summary>
    Private Function BASIC_Document(ByVal sName As String) As String
        Return IO.Path.Combine(Application.StartupPath, "docs", sName & "_" & sLanguage)
    End Function

    Public Sub BASIC_ShowHelpFile()
        BASIC_Open(BASIC_Document("manual") & ".html")
    End Sub

    Public Sub BASIC_ShowLicenseText()
        BASIC_Open(BASIC_Document("license") & ".txt")
    End Sub

    Public Sub BASIC_ShowOrderForm()
        BASIC_Open(BASIC_Document("orderform") & ".html")
    End Sub

#End Region

#Region "Order assistant"

    ''' <summary>Reads the order assistant's entries from order.ini (value in column 1).</summary>
    Public Sub Order_Load()
        ReDim sDB_Field(19999, 99)
        DB_Load(sAppDataFolder & "\order.ini", vbTab)
        sOA_KdNr = sDB_Field(0, 1) & ""
        sOA_Country = sDB_Field(1, 1) & ""
        sOA_Anrede = sDB_Field(2, 1) & ""
        sOA_Company = sDB_Field(3, 1) & ""
        sOA_Vorname = sDB_Field(4, 1) & ""
        sOA_Name = sDB_Field(5, 1) & ""
        sOA_Street = sDB_Field(6, 1) & ""
        sOA_ZIP = sDB_Field(7, 1) & ""
        sOA_City = sDB_Field(8, 1) & ""
        sOA_Email = sDB_Field(9, 1) & ""
        sOA_Register = sDB_Field(10, 1) & ""
    End Sub

    ''' <summary>Keeps the order assistant's entries in order.ini for its next opening.</summary>
    Public Sub Order_Save()
        ReDim sDB_Field(19999, 99)
        Ini_Row(0, "customer", sOA_KdNr)
        Ini_Row(1, "country", sOA_Country)
        Ini_Row(2, "salutation", sOA_Anrede)
        Ini_Row(3, "company", sOA_Company)
        Ini_Row(4, "firstname", sOA_Vorname)
        Ini_Row(5, "name", sOA_Name)
        Ini_Row(6, "street", sOA_Street)
        Ini_Row(7, "zip", sOA_ZIP)
        Ini_Row(8, "city", sOA_City)
        Ini_Row(9, "email", sOA_Email)
        Ini_Row(10, "register", sOA_Register)
        DB_Save(sAppDataFolder & "\order.ini", vbTab, 10, 1)
    End Sub

#End Region

#Region "Version check and catalogue update"

    ''' <summary>
    ''' Asks the maker's server (sUpdateServer, a setting in jalvera.ini) for its version file:
    ''' newest program version, newest catalogue version and the order assistant's prices. With
    ''' bUpdateCheck_ShowMessage it tells whether a newer program exists; a newer catalogue is offered
    ''' for download (frm_basic_iupdate). A failed connection is told only when the check was asked
    ''' for by hand (bUpdateCheck_manuell).
    ''' </summary>
    Public Sub UpdateCheck()
        Dim sFile As String = IO.Path.GetTempFileName()

        Try
            Using client As New Net.WebClient
                client.DownloadFile(sUpdateServer & "downloads/version.txt", sFile)
            End Using
        Catch ex As Exception
            If bUpdateCheck_manuell Then MsgBox(sLX_MSG(130, 2) & vbNewLine & sLX_MSG(130, 3), MsgBoxStyle.Exclamation, sLX_MSG(130, 1))
            Exit Sub
        End Try

        ReDim sDB_Field(19999, 99)
        DB_Load(sFile, vbTab)
        IO.File.Delete(sFile)
        sVC_Price = sDB_Field(2, 1) & ""
        sVC_UPrice = sDB_Field(3, 1) & ""
        sVC_NN = sDB_Field(4, 1) & ""
        sVC_Post = sDB_Field(5, 1) & ""

        If bUpdateCheck_ShowMessage Then
            Dim vProgram As Version = GetType(mdl_basic_ini).Assembly.GetName().Version
            If New Version(sDB_Field(0, 1)) > vProgram Then
                MsgBox(sLX_MSG(131, 2) & sDB_Field(0, 1) & sLX_MSG(131, 3) & vbNewLine & sLX_MSG(131, 4), MsgBoxStyle.Information, sLX_MSG(131, 1))
            Else
                MsgBox(sLX_MSG(132, 2) & vProgram.ToString(3) & sLX_MSG(132, 3), MsgBoxStyle.Information, sLX_MSG(132, 1))
            End If
        End If

        If Val(sDB_Field(1, 1)) > iDB_FileVersion Then frm_basic_iupdate.ShowDialog()
    End Sub

    ''' <summary>
    ''' Takes a cylinder catalogue from a file: a file that is a catalogue (its header row and a
    ''' type row) replaces the user's cyl.rdb and is loaded; any other file is refused and the old
    ''' catalogue stays.
    ''' </summary>
    Public Sub Cyl_Update(ByVal sFName As String)
        ReDim sDB_Field(19999, 99)
        DB_Load(sFName, vbTab)
        If sDB_Field(0, 0) <> "PneumaCalc cylinder database" Or sDB_Field(1, 0) <> "type" Then
            MsgBox(sLX_MSG(133, 2) & vbNewLine & sLX_MSG(133, 3), MsgBoxStyle.Exclamation, sLX_MSG(133, 1))
            Exit Sub
        End If

        IO.File.Copy(sFName, sAppDataFolder & "\PneumaCalc\cyl.rdb", True)
        Cyl_Load(sAppDataFolder & "\PneumaCalc\cyl.rdb")
        MsgBox(sLX_DB_Update(4) & iDB_FileVersion & sLX_DB_Update(5) & vbNewLine & vbNewLine & iCylType_Count & sLX_DB_Update(6), MsgBoxStyle.Information, sLX_General(24))
    End Sub

#End Region


End Module
