' Menu and toolstrip click handlers of the main form, plus the save, clipboard-copy, print and
' preview routines they share. Most handlers only forward to routines elsewhere in the form or
' open a modal window. Afterwards they refresh the grid, status bar or toolbar when shared state
' such as bProjectChanged, sLanguage or iDec shows a change. Both exit commands offer to save
' unsaved changes, write the settings file and end the program. Quick save, copy and print return
' at once while bExpired is set. Print and preview reset the shared page counters before handing
' PrintDocument1 to their dialog.
Partial Public Class frm_jalvera_main
    Inherits System.Windows.Forms.Form

#Region "Form Menu"

#Region "File"

    Private Sub ms_FileSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_FileSaveAs.Click
        ' An empty string is passed, so the save dialog opens with no file name filled in.
        JALVERA_SaveFileDialog("")
    End Sub

    Private Sub ms_ProjectDescription_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ms_ProjectDescription.Click
        ' The dialog is modal, so bProjectChanged is read only after it closes, and the toolbar is
        ' rebuilt only when the dialog left the flag set.
        frm_basic_projectdescription.ShowDialog()
        If bProjectChanged = True Then
            TB_Manager()
        End If
    End Sub

    Private Sub ms_File_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_File_Copy.Click
        JALVERA_Copy()
    End Sub

    Private Sub ms_File_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_File_Print.Click
        JALVERA_Print()
    End Sub

    Private Sub ms_File_PrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_File_PrintPreview.Click
        JALVERA_PrintPreview()
    End Sub

    Private Sub ms_File_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_File_Exit.Click
        If bProjectChanged = False Then GoTo MySkip
        ' The message and title come from the language table; answering No skips the save but
        ' still falls through to the settings write and the exit.
        Dim MyAnswer As MsgBoxResult = MsgBox(sLX_MSG(120, 2) & vbNewLine & sLX_MSG(120, 3), vbYesNo, sLX_MSG(120, 1))
        If MyAnswer = MsgBoxResult.Yes Then
            JALVERA_FastSave()
        End If
MySkip:
        sFName = sAppDataFolder & "\PneumaCalc\jalvera.ini"
        ' The settings file is written before End, because End stops the program at once and
        ' nothing after it runs.
        Ini_Save(sFName)
        End
    End Sub

#End Region

#Region "Recent"

    Private Sub ms_Recent0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Recent0.Click
        ' A stored path shorter than 7 characters counts as an empty slot, so an unused entry such
        ' as "" (length 0) does nothing. The same test guards the other three recent-file slots.
        If Len(sRecent4(0)) < 7 Then Exit Sub
        ' The chosen path becomes the current project file before loading, so a later quick save
        ' writes back to it.
        sJALVERA_FileNameFull = sRecent4(0)
        JALVERA_Load(sJALVERA_FileNameFull)
    End Sub
    Private Sub ms_Recent1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Recent1.Click
        If Len(sRecent4(1)) < 7 Then Exit Sub
        sJALVERA_FileNameFull = sRecent4(1)
        JALVERA_Load(sJALVERA_FileNameFull)
    End Sub
    Private Sub ms_Recent2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Recent2.Click
        If Len(sRecent4(2)) < 7 Then Exit Sub
        sJALVERA_FileNameFull = sRecent4(2)
        JALVERA_Load(sJALVERA_FileNameFull)
    End Sub
    Private Sub ms_Recent3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Recent3.Click
        If Len(sRecent4(3)) < 7 Then Exit Sub
        sJALVERA_FileNameFull = sRecent4(3)
        JALVERA_Load(sJALVERA_FileNameFull)
    End Sub

#End Region

#Region "Cylinders"

    Private Sub ms_RecAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_RecAdd.Click
        ' The mode is set immediately before CylEdit: 1 here, 2 for copy and 3 for edit, matching
        ' the menu item that was clicked.
        iCylEditMode = 1
        CylEdit()
    End Sub

    Private Sub ms_RecCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_RecCopy.Click
        iCylEditMode = 2
        CylEdit()
    End Sub

    Private Sub ms_RecEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_RecEdit.Click
        iCylEditMode = 3
        CylEdit()
    End Sub

    Private Sub ms_RecDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_RecDel.Click
        ' Deletion goes straight to CylDel without a mode value.
        CylDel()
    End Sub

#End Region

#Region "Settings"

    Private Sub ms_Settings_Settings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Settings_Settings.Click
        frm_jalvera_settings.ShowDialog()
        ' Only a change of language triggers the rebuild. Language_Set runs first so the grid,
        ' status bar and toolbar are refilled with the new texts.
        If sLanguage <> sLangOld Then
            Language_Set()
            Fill_DG_JALVERA()
            SB_Manager()
            TB_Manager()
        End If
    End Sub

#End Region

#Region "Tool"

    Private Sub ms_Tool_Derf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Tool_Derf.Click
        ' iToolStart is set to 0 before each tool window opens. The toolstrip buttons for the same
        ' tools do the same.
        iToolStart = 0
        frm_jalvera_tool_derf.ShowDialog()
    End Sub

    Private Sub ms_Tool_Knickung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Tool_Knickung.Click
        iToolStart = 0
        frm_jalvera_tool_knickung.ShowDialog()
    End Sub

    Private Sub ms_Tool_UnitConv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Tool_UnitConv.Click
        iToolStart = 0
        frm_jalvera_tool_unitconv.ShowDialog()
    End Sub

#End Region

#Region "Help"

    Private Sub ms_Help_ShowHelpfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Help_ShowHelpfile.Click
        BASIC_ShowHelpFile()
    End Sub

    Private Sub ms_Help_License_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Help_License.Click
        BASIC_ShowLicenseText()
    End Sub

    Private Sub ms_Help_OrderForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Help_OrderForm.Click
        ' The update check runs as a manual check with its message turned off, so it runs quietly
        ' before the order form appears.
        bUpdateCheck_manuell = True
        bUpdateCheck_ShowMessage = False
        UpdateCheck()
        frm_jalvera_orderform.ShowDialog()
    End Sub

    Private Sub ms_Help_Activate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Help_Activate.Click
        frm_jalvera_register.ShowDialog()
        ' HideActivation runs only when the registration window reported success through
        ' bRegSuccess.
        If bRegSuccess = True Then HideActivation()
    End Sub

    Private Sub ms_Help_Intro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ms_Help_Intro.Click
        frm_jalvera_intro.ShowDialog()
    End Sub

    Private Sub ms_Help_Homepage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Help_Homepage.Click
        ' Only the manual flag is set here, and the public page is then opened through BASIC_Open.
        bUpdateCheck_manuell = True
        BASIC_Open("http://www.vendor-homepage.example")
    End Sub

    Private Sub ms_Help_CheckVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Help_CheckVersion.Click
        bUpdateCheck_manuell = True
        ' Unlike the order-form path, this check is manual and shows its message, so the user sees
        ' the result.
        bUpdateCheck_ShowMessage = True
        UpdateCheck()
    End Sub

    Private Sub ms_Help_CylUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Help_CylUpdate.Click
        ' Nothing happens while bExpired is set. The Using block disposes the file dialog however
        ' it is closed.
        If bExpired Then Exit Sub
        Using ofdCylUpdate As New OpenFileDialog
            With ofdCylUpdate
                .Filter = sLX_General(23)
                ' The dialog starts in the user's documents folder. Its filter and title come from
                ' the language table.
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                .Title = sLX_General(24)
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' Cyl_Update gets the chosen path only after OK. Cancel leaves everything
                    ' unchanged.
                    Cyl_Update(ofdCylUpdate.FileName)
                End If
            End With
        End Using
    End Sub

    Private Sub ms_Help_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Help_Info.Click
        frm_jalvera_info.ShowDialog()
    End Sub

#End Region

#End Region

#Region "Form Toolstrip"

    Private Sub ts_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_Exit.Click
        ' Same sequence as the File menu exit: optional save, settings write, then End.
        If bProjectChanged = False Then GoTo MySkip
        Dim MyAnswer As MsgBoxResult = MsgBox(sLX_MSG(120, 2) & vbNewLine & sLX_MSG(120, 3), vbYesNo, sLX_MSG(120, 1))
        If MyAnswer = MsgBoxResult.Yes Then
            JALVERA_FastSave()
        End If
MySkip:
        sFName = sAppDataFolder & "\PneumaCalc\jalvera.ini"
        Ini_Save(sFName)
        End
    End Sub

    ''' <summary>
    ''' One handler serves both the toolstrip button and the menu item, so both always do the same
    ''' thing.
    ''' </summary>
    Private Sub ts_NewProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_NewProject.Click, ms_NewProject.Click
        JALVERA_NewProject()
    End Sub

    Private Sub ts_OpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_OpenFile.Click, ms_OpenFile.Click
        JALVERA_OpenFileDialog()
    End Sub

    Private Sub ts_SaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_SaveFile.Click, ms_SaveFile.Click
        JALVERA_FastSave()
    End Sub

    Private Sub ts_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_Print.Click
        JALVERA_Print()
    End Sub

    Private Sub ts_DecPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_DecPlus.Click
        ' iDec is raised by one with no limit in this handler. The status bar, toolbar and grid
        ' are then redrawn so they show the new value.
        iDec += 1
        SB_Manager()
        TB_Manager()
        Fill_DG_JALVERA()
    End Sub

    Private Sub ts_DecMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_DecMinus.Click
        ' Same refresh as the plus button, with iDec lowered by one.
        iDec -= 1
        SB_Manager()
        TB_Manager()
        Fill_DG_JALVERA()
    End Sub

    Private Sub ts_Tool_Derf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_Tool_Derf.Click
        iToolStart = 0
        frm_jalvera_tool_derf.ShowDialog()
    End Sub

    Private Sub ts_Tool_Knickung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_Tool_Knickung.Click
        iToolStart = 0
        frm_jalvera_tool_knickung.ShowDialog()
    End Sub

    Private Sub ts_Tool_UnitConv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_Tool_UnitConv.Click
        iToolStart = 0
        frm_jalvera_tool_unitconv.ShowDialog()
    End Sub

    Private Sub ts_ShowHelpFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_ShowHelpFile.Click
        BASIC_ShowHelpFile()
    End Sub

    Private Sub ts_OrderForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_OrderForm.Click
        frm_jalvera_orderform.ShowDialog()
    End Sub

    Private Sub ts_Activate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_Activate.Click
        frm_jalvera_register.ShowDialog()
        If bRegSuccess = True Then HideActivation()
    End Sub

#End Region

#Region "Form Methods"

    Private Sub JALVERA_FastSave()
        If bExpired Then Exit Sub
        ' A name shorter than 7 characters, e.g. "" for a never-saved project, opens the save
        ' dialog first. The save then writes to whatever sJALVERA_FileNameFull holds afterwards.
        If Len(sJALVERA_FileNameFull) < 7 Then JALVERA_SaveFileDialog("")
        JALVERA_Save(sJALVERA_FileNameFull)
    End Sub

    Private Sub JALVERA_Copy()
        If bExpired Then Exit Sub
        ' Builds one tab-separated text block in a fixed order: project title, description fields,
        ' total result, column headings, then one line per cylinder.
        Dim MyCopyString As String = ""

        Dim i As Integer
        MyCopyString = sLX_PrintProject(1) & vbNewLine & vbNewLine
        MyCopyString = MyCopyString & sLX_PDescr(1) & vbNewLine
        Dim sDescr As String
        ' Labels are taken from sLX_PDescr(i + 2), so field 0 is paired with label 2 and field 5
        ' with label 7. Label 1 is the section heading above.
        For i = 0 To 5
            ' The report shows "-" for an empty description field; sPDescr itself stays as it is.
            sDescr = sPDescr(i)
            If sDescr = "" Then sDescr = "-"
            ' Only the sixth field has its line-feed characters removed before trimming.
            If i = 5 Then sDescr = Replace(sDescr, vbLf, "")
            MyCopyString = MyCopyString & sLX_PDescr(i + 2) & vbTab & Trim(sDescr) & vbNewLine
        Next
        MyCopyString = MyCopyString & vbNewLine
        MyCopyString = MyCopyString & sLX_PrintProject(7) & vbNewLine
        ' The result line holds three cells: the result caption, the total and its unit label.
        MyCopyString = MyCopyString & Trim(Label_Result1.Text) & vbTab & Label_JALVERA_Qges.Text & vbTab & Trim(ULabel_Q.Text) & vbNewLine & vbNewLine
        MyCopyString = MyCopyString & sLX_PrintProject(8) & vbNewLine
        ' Only columns 1, 2, 11, 12 and 15 to 22 are exported. Each heading and each cell is
        ' followed by a tab, so every line ends with a tab before the line break.
        MyCopyString = MyCopyString & DataGridView_JALVERA.Columns(1).HeaderText & vbTab
        MyCopyString = MyCopyString & DataGridView_JALVERA.Columns(2).HeaderText & vbTab
        MyCopyString = MyCopyString & DataGridView_JALVERA.Columns(11).HeaderText & vbTab
        MyCopyString = MyCopyString & DataGridView_JALVERA.Columns(12).HeaderText & vbTab
        MyCopyString = MyCopyString & DataGridView_JALVERA.Columns(15).HeaderText & vbTab
        MyCopyString = MyCopyString & DataGridView_JALVERA.Columns(16).HeaderText & vbTab
        MyCopyString = MyCopyString & DataGridView_JALVERA.Columns(17).HeaderText & vbTab
        MyCopyString = MyCopyString & DataGridView_JALVERA.Columns(18).HeaderText & vbTab
        MyCopyString = MyCopyString & DataGridView_JALVERA.Columns(19).HeaderText & vbTab
        MyCopyString = MyCopyString & DataGridView_JALVERA.Columns(20).HeaderText & vbTab
        MyCopyString = MyCopyString & DataGridView_JALVERA.Columns(21).HeaderText & vbTab
        MyCopyString = MyCopyString & DataGridView_JALVERA.Columns(22).HeaderText & vbTab
        MyCopyString = MyCopyString & vbNewLine
        ' Rows are read from the grid by index 0 to iDB_Count - 1. The grid must hold at least
        ' iDB_Count rows, and each chosen cell needs a value because .Value.ToString is called on
        ' it.
        For i = 1 To iDB_Count
            MyCopyString = MyCopyString & DataGridView_JALVERA.Rows(i - 1).Cells(1).Value.ToString & vbTab
            MyCopyString = MyCopyString & DataGridView_JALVERA.Rows(i - 1).Cells(2).Value.ToString & vbTab
            MyCopyString = MyCopyString & DataGridView_JALVERA.Rows(i - 1).Cells(11).Value.ToString & vbTab
            MyCopyString = MyCopyString & DataGridView_JALVERA.Rows(i - 1).Cells(12).Value.ToString & vbTab
            MyCopyString = MyCopyString & DataGridView_JALVERA.Rows(i - 1).Cells(15).Value.ToString & vbTab
            MyCopyString = MyCopyString & DataGridView_JALVERA.Rows(i - 1).Cells(16).Value.ToString & vbTab
            MyCopyString = MyCopyString & DataGridView_JALVERA.Rows(i - 1).Cells(17).Value.ToString & vbTab
            MyCopyString = MyCopyString & DataGridView_JALVERA.Rows(i - 1).Cells(18).Value.ToString & vbTab
            MyCopyString = MyCopyString & DataGridView_JALVERA.Rows(i - 1).Cells(19).Value.ToString & vbTab
            MyCopyString = MyCopyString & DataGridView_JALVERA.Rows(i - 1).Cells(20).Value.ToString & vbTab
            MyCopyString = MyCopyString & DataGridView_JALVERA.Rows(i - 1).Cells(21).Value.ToString & vbTab
            MyCopyString = MyCopyString & DataGridView_JALVERA.Rows(i - 1).Cells(22).Value.ToString & vbTab
            MyCopyString = MyCopyString & vbNewLine
        Next
        MyCopyString = MyCopyString & vbNewLine
        ' The clipboard is cleared and then filled with the block as plain text. A message from
        ' the language table confirms the copy.
        Clipboard.Clear()
        Clipboard.SetData(DataFormats.Text, MyCopyString)
        MsgBox(sLX_MSG(53, 2), MsgBoxStyle.Information, sLX_MSG(53, 1))
    End Sub

    Private Sub JALVERA_Print()
        If bExpired Then Exit Sub
        iResultsPerPage = 38
        ' One page for every 38 rows begun. For example, 80 cylinders give 3 pages, 38 give 1,
        ' and an empty project still gives 1 page.
        iSeitenAnz = 1 + Int((Math.Max(iDB_Count, 1) - 1) / iResultsPerPage)
        ' The page number and result counter start over for every job. Preview resets them the
        ' same way, so one run never continues from where the other stopped.
        iSeite = 1
        iPrintResultCounter = 0

        With PrintDialog1
            ' Page ranges, print-to-file, selection and current-page options are switched off, so
            ' every job covers the whole project.
            .AllowSomePages = False
            .AllowPrintToFile = False
            .AllowSelection = False
            .AllowCurrentPage = False
            ' The document is attached before the dialog opens, so the printer and settings that
            ' the user picks there are the document's.
            .Document = PrintDocument1

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Mono's print dialog and preview leave their own print controller on the
                ' document, so each job starts from the standard one.
                PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
                PrintDocument1.Print()
            End If
        End With
    End Sub

    Private Sub JALVERA_PrintPreview()
        iResultsPerPage = 38
        ' Uses the same 38-row page count as printing, so preview and printout are split into
        ' pages alike.
        iSeitenAnz = 1 + Int((Math.Max(iDB_Count, 1) - 1) / iResultsPerPage)
        iSeite = 1
        iPrintResultCounter = 0

        With PrintPreviewDialog1
            .AutoSizeMode = Windows.Forms.AutoSizeMode.GrowOnly
            .Document = PrintDocument1
            ' Here the controller is replaced before the preview dialog opens, not after it. The
            ' dialog's result is not used.
            PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
            End If
        End With
    End Sub

#End Region

End Class
