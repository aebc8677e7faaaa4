''' <summary>
''' Declares the program's shared state as public module fields, which any code reads and writes
''' directly instead of passing values as parameters. Scalars hold flags, indexes, counts and
''' Decimal calculation values. Fixed-size arrays hold per-type tables, unit tables, recent names,
''' column widths and the language text groups whose names start with sLX_. Every field starts at
''' its type default until other code assigns it: False, zero, or Nothing for strings and string
''' array elements.
''' </summary>
Module mdl_jalvera_dim

    Public bStart As Boolean
    Public iDec As Integer
    ''' <summary>
    ''' Both names are Integer, because a trailing As clause types every name before it.
    ''' </summary>
    Public iDB_Count, iDB_CountMax As Integer

    Public sJALVERA_FileNameFull As String
    Public sJALVERA_FileNameShort As String
    Public bLoadLast As Boolean
    Public bProjectLoaded As Boolean
    Public bProjectChanged As Boolean

    ''' <summary>
    ''' The calculation values are Decimal, so decimal fractions are held exactly, without binary
    ''' rounding.
    ''' </summary>
    Public dJALVERA_Qges_mm3_min As Decimal
    Public iCylType_Count As Integer, iCylField_SpaltenCount As Integer, iCylType_Index As Integer
    ''' <summary>
    ''' The same index exists both as an Integer and as a Decimal; the two are separate fields and
    ''' do not update each other.
    ''' </summary>
    Public iCylKolben_Index As Integer, dCylKolben_Index As Decimal
    Public bFillMode As Boolean
    Public iDB_Index As Integer
    Public iUnit_Q_Index As Integer, iUnit_Q_Count As Integer
    Public iUnit_C_Index As Integer, iUnit_C_Count As Integer

    Public bCylEdit_Initiated As Boolean, iCylEditMode As Integer, bCylEditChanged As Boolean
    Public sCylEdit_JALVERA_TypNr As String, sCylEdit_KTypRdFl As String, sCylEdit_wirkend As String
    Public sCylEdit_KS As String, sCylEdit_KS_li As String, sCylEdit_KS_re As String
    Public iCylEdit_LiRe_gleich As Integer, iCylShowMode As Integer
    Public iCylEdit_InputError As Integer, iCylEdit_ResultCount As Integer
    Public sCylBez_Tmp As String, sCylHerst_Tmp As String

    Public dHub As Decimal, dSchwenkwinkel As Decimal, dDruck_bar As Decimal
    Public dKolbenStange As Decimal, dVol_1grad_1bar As Decimal
    Public dKolbenQuerschnitt_mm2 As Decimal, dKSQuerschnitt_mm2 As Decimal, dKSQuerschnittLinks_mm2 As Decimal
    Public dWirk_A1_mm2 As Decimal, dWirk_A2_mm2 As Decimal
    Public dVol_V1_mm3 As Decimal, dVol_V2_mm3 As Decimal
    Public dLuftverbrauch_Q1_mm3 As Decimal, dLuftverbrauch_Q2_mm3 As Decimal
    Public dLuftverbrauch_Q12_mm3 As Decimal, dLuftverbrauch_Q12ges_mm3 As Decimal
    Public dLuftverbrauch_Zyklus_mm3_pro_min As Decimal, dLuftverbrauch_Zyklus_ges_mm3_pro_min As Decimal
    Public dDruckkraft_F1 As Decimal, dDruckkraft_F2 As Decimal

    Public iToolStart As Integer
    Public bTool_Derf_Initiated As Boolean
    ''' <summary>
    ''' The continued declaration lists many Decimal fields and ends with one Integer.
    ''' </summary>
    Public dTool_Derf_Betriebsdruck As Decimal, dTool_Derf_Belastung As Decimal, dTool_Derf_Fr As Decimal, dTool_Derf_dKS As Decimal, _
           dTool_Derf_Druckbelastung As Decimal, dTool_Derf_AKerf As Decimal, dTool_Derf_dKerf1 As Decimal, dTool_Derf_dKerf2 As Decimal, _
           iTool_Derf_KS_RQ As Integer
    Public bTool_Knickung_Initiated As Boolean
    Public dTool_Knickung_FK As Decimal, dTool_Knickung_Hub As Decimal, dTool_Knickung_EModul As Decimal, dTool_Knickung_S As Decimal, _
           dTool_Knickung_lKnick As Decimal, dTool_Knickung_Ierf As Decimal, dTool_Knickung_dKSerf As Decimal, iTool_Knickung_KS_RQ As Integer
    Public iUnit_P_IndexI As Integer, iUnit_P_IndexR As Integer, iUnit_P_Count As Integer
    Public dTool_UnitConv_PI As Decimal, dTool_UnitConv_PR As Decimal

    Public sLangOld As String, bMainWindow_maximized As Boolean, iMainWindow_width As Integer, iMainWindow_height As Integer
    Public bShowFavsOnly As Boolean, sFindString As String, bFindMat As Boolean, bMatChanged As Boolean, bS_EditMode As Boolean
    Public iSeite As Integer, iSeitenAnz As Integer, iResultsPerPage As Integer
    Public iPrintResultCounter As Integer


    ''' <summary>
    ''' In a declaration list, the trailing As String types every name, so sPDescr is a String array
    ''' too. sJALVERA holds rows 0..1000 with columns 0..22.
    ''' </summary>
    Public sPDescr(9), sLX_PDescr(9) As String, sJALVERA(1000, 22) As String

    ''' <summary>
    ''' Ten entries, indexes 0..9.
    ''' </summary>
    Public sRecent4(9) As String

    ''' <summary>
    ''' sCylBez has no own As clause and takes String from the trailing one. A bound of 500 gives
    ''' 501 entries per array, indexes 0..500, and the other per-type arrays use the same bounds.
    ''' </summary>
    Public iCylBG_Anz(500) As Integer, sCylHerst(500) As String, sCylBez(500), sCylBez2(500) As String
    Public iCylTyp_RdFl(500) As Integer, iCylTyp_KS(500) As Integer, iCylTyp_wirkend(500) As Integer
    Public iCylTyp_KS_li(500) As Integer, iCylTyp_KS_re(500) As Integer
    Public sCylBezLang(500), sCylLink(500), sCylOption(500), sCylOption2(500) As String
    ''' <summary>
    ''' Three-dimensional: 501 × 51 × 14 cells, indexed by 0..500, 0..50 and 0..13.
    ''' </summary>
    Public sCylTypeField(500, 50, 13) As String

    ''' <summary>
    ''' Each unit table has 20 rows, 0..19, with six columns, 0..5.
    ''' </summary>
    Public sUnit_Q(19, 5) As String, sUnit_C(19, 5) As String
    Public sCylEdit_ResultField(20, 2) As String

    Public sUnit_P(19, 5) As String

    Public sLX_General(49) As String, sLX_Register_Header_Label_Buttons(9) As String
    Public sLX_OrderAssistant(39) As String
    Public sLX_Settings_Header_Label_Buttons(9) As String
    Public sLX_Main_MenuBar(99) As String, sLX_Main_ToolBar(99) As String, sLX_Main_Header_Label_Buttons(49) As String
    Public sLX_CylLabel(5) As String, sLX_Results(29) As String, sLX_PrintProject(19) As String, sLX_DB_Update(19) As String
    ''' <summary>
    ''' Holds 200 messages with up to ten parts each. DB_Load uses row 110, part 1 as the title,
    ''' parts 2 and 3 around the file name, and part 4 as an extra line.
    ''' </summary>
    Public sLX_MSG(199, 9) As String
    Public sLX_Cyl_MenuStrip(49) As String, sLX_Cyl_ToolStrip(19) As String, sLX_Cyl_Header_Label(99) As String
    Public sLX_Cyl_Buttons(9) As String, sLX_Cyl_DGV_Columns(59) As String
    Public sLX_Tool_Derf(29) As String, sLX_Tool_Knickung(29) As String, sLX_Tool_UnitConv(29) As String
    Public sLX_JALVERA_DGV_Columns(29) As String

    ''' <summary>
    ''' 61 widths, indexes 0..60.
    ''' </summary>
    Public iMain_ColWidth(60) As Integer

End Module
