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

    ' Licence check (frm_jalvera_register)
    Public sKey(2) As String
    Public sTXT_KdName As String, sTXT_KdNr As String, sTXT_Key As String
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
        DB_Save(sFName, vbTab, 33, 1)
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

#Region "Later"
    Public Sub SW_Register()
    End Sub
    Public Sub Order_Load()
    End Sub
    Public Sub Order_Save()
    End Sub
    Public Sub UpdateCheck()
    End Sub
    Public Sub Cyl_Update(ByVal sFName As String)
    End Sub
    Public Sub BASIC_ShowHelpFile()
    End Sub
    Public Sub BASIC_ShowLicenseText()
    End Sub
    Public Sub BASIC_ShowOrderForm()
    End Sub
#End Region

End Module
