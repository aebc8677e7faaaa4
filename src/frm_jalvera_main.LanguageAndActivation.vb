Option Explicit On

Partial Public Class frm_jalvera_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' LanguageFile_Load must run first because every text below is read from the arrays it fills.
    ''' Call this again after a language change so that all menu, toolbar and status texts are
    ''' replaced together.
    ''' </summary>
    Private Sub Language_Set()
        'Set text fields at application start and after language change
        LanguageFile_Load()
        ' Val reads only the leading digits of sLicNr, and a non-numeric value gives 0. So the
        ' title changes only when the license number starts with 71 and has no other digits after
        ' it.
        If Val(sLicNr) = 71 Then
            Me.Text = sLX_General(1) & " - " & sLX_General(16) 'this is the special text version for German company
        End If
        'MenuBar
        ms_File.Text = sLX_Main_MenuBar(1)
        ' Submenu entries use the index menu number × 10 + position. File entries are 11 to 19,
        ' Help entries are 31 to 39 and Extra entries are 51 to 53.
        ms_File_Copy.Text = sLX_Main_MenuBar(11)
        ms_File_Print.Text = sLX_Main_MenuBar(12) 'Text für die Leiste oben 
        ms_File_PrintPreview.Text = sLX_Main_MenuBar(13) 'Text für die Leiste oben 
        ms_File_Exit.Text = sLX_Main_MenuBar(14) 'Text für die Leiste oben 
        ms_NewProject.Text = sLX_Main_MenuBar(15) 'Text für die Leiste oben 
        ms_OpenFile.Text = sLX_Main_MenuBar(16) 'Text für die Leiste oben 
        ms_SaveFile.Text = sLX_Main_MenuBar(17) 'Text für die Leiste oben 
        ms_FileSaveAs.Text = sLX_Main_MenuBar(18) 'Text für die Leiste oben 
        ms_ProjectDescription.Text = sLX_Main_MenuBar(19) 'Text für die Leiste oben 
        ms_Settings.Text = sLX_Main_MenuBar(2) 'Text für die Leiste oben 
        ms_Settings_Settings.Text = sLX_Main_MenuBar(21) 'Text für die Leiste oben 
        ms_Help.Text = sLX_Main_MenuBar(3) 'Text für die Leiste oben 
        ms_Help_ShowHelpfile.Text = sLX_Main_MenuBar(31) 'Text für die Leiste oben 
        ms_Help_License.Text = sLX_Main_MenuBar(32) 'Text für die Leiste oben 
        ms_Help_OrderForm.Text = sLX_Main_MenuBar(33) 'Text für die Leiste oben 
        ms_Help_Activate.Text = sLX_Main_MenuBar(34) 'Text für die Leiste oben 
        ms_Help_Intro.Text = sLX_Main_MenuBar(35) 'Text für die Leiste oben 
        ms_Help_Homepage.Text = sLX_Main_MenuBar(36) 'Text für die Leiste oben 
        ms_Help_CheckVersion.Text = sLX_Main_MenuBar(37) 'Text für die Leiste oben 
        ms_Help_Info.Text = sLX_Main_MenuBar(38) 'Text für die Leiste oben 
        ms_Help_CylUpdate.Text = sLX_Main_MenuBar(39) 'Text für die Leiste oben 

        'Edit menu
        ms_Edit.Text = sLX_Main_MenuBar(4) 'Text für die Leiste oben 
        'Modifiziert specific to JALVERA
        ms_RecAdd.Text = sLX_Main_MenuBar(41) 'Text für die Leiste oben 
        ms_RecCopy.Text = sLX_Main_MenuBar(42) 'Text für die Leiste oben 
        ms_RecEdit.Text = sLX_Main_MenuBar(43) 'Text für die Leiste oben 
        ms_RecDel.Text = sLX_Main_MenuBar(44) 'Text für die Leiste oben 

        ms_Extra.Text = sLX_Main_MenuBar(5) 'Text für die Leiste oben 
        'Modifiziert
        ms_Tool_Derf.Text = sLX_Main_MenuBar(51) 'Text für die Leiste oben 
        ms_Tool_Knickung.Text = sLX_Main_MenuBar(52) 'Text für die Leiste oben 
        ms_Tool_UnitConv.Text = sLX_Main_MenuBar(53) 'Text für die Leiste oben 

        'ToolBar
        ts_OrderForm.Text = sLX_Main_ToolBar(1) 'Text für die Leiste oben 
        ts_Activate.Text = sLX_Main_ToolBar(2) 'Text für die Leiste oben 

        ' iDateDiff values below 1 and above 30 both show the same text (entry 4). A value of 1
        ' shows the last-day warning (entry 5). Values from 2 to 30 insert the count, for example
        ' 12 gives entry 3 & entry 6 & "12" & entry 7.
        Select Case iDateDiff
            Case Is < 1
                ts_SharewareLabel.Text = sLX_Main_ToolBar(3) & sLX_Main_ToolBar(4)
            Case 1  'just one day before expiration -> warn
                ts_SharewareLabel.Text = sLX_Main_ToolBar(3) & sLX_Main_ToolBar(5)
            Case 2 To 30
                ts_SharewareLabel.Text = sLX_Main_ToolBar(3) & sLX_Main_ToolBar(6) & iDateDiff.ToString & sLX_Main_ToolBar(7) 'Text für die Leiste oben 
            Case Is > 30
                ts_SharewareLabel.Text = sLX_Main_ToolBar(3) & sLX_Main_ToolBar(4)
        End Select


        ' Toolbar tooltips reuse the menu bar texts of the matching menu item. Changing one of
        ' these indexes changes both the menu item and the tooltip.
        ts_Exit.ToolTipText = sLX_Main_MenuBar(14) 'Text für die Leiste oben 
        ts_NewProject.ToolTipText = sLX_Main_MenuBar(15) 'Text für die Leiste oben 
        ts_OpenFile.ToolTipText = sLX_Main_MenuBar(16) 'Text für die Leiste oben 
        ts_SaveFile.ToolTipText = sLX_Main_MenuBar(17) 'Text für die Leiste oben 
        ts_Print.ToolTipText = sLX_Main_MenuBar(12) 'Text für die Leiste oben 
        ts_ShowHelpFile.ToolTipText = sLX_Main_MenuBar(31) 'Text für die Leiste oben 

        ts_DecPlus.ToolTipText = sLX_Main_ToolBar(8) 'Text für die Leiste oben 
        ts_DecMinus.ToolTipText = sLX_Main_ToolBar(9) 'Text für die Leiste oben 
        'Specific toolbar buttons for this app
        ts_RecAdd.ToolTipText = sLX_Main_MenuBar(41) 'Text für die Leiste oben 
        ts_RecCopy.ToolTipText = sLX_Main_MenuBar(42) 'Text für die Leiste oben 
        ts_RecEdit.ToolTipText = sLX_Main_MenuBar(43) 'Text für die Leiste oben 
        ts_RecDel.ToolTipText = sLX_Main_MenuBar(44) 'Text für die Leiste oben 
        'Modifiziert
        ts_Tool_Derf.ToolTipText = sLX_Main_MenuBar(51) 'Text für die Leiste oben 
        ts_Tool_Knickung.ToolTipText = sLX_Main_MenuBar(52) 'Text für die Leiste oben 
        ts_Tool_UnitConv.ToolTipText = sLX_Main_MenuBar(53) 'Text für die Leiste oben 

        'MainContent
        'In this particular Application
        Label_Result1.Text = sLX_Main_Header_Label_Buttons(1)

        ToolStripStatusLabel_DS.ToolTipText = sLX_Main_Header_Label_Buttons(7)
        ToolStripStatusLabel_Date.ToolTipText = sLX_Main_Header_Label_Buttons(8)
        ToolStripStatusLabel_Time.ToolTipText = sLX_Main_Header_Label_Buttons(9)

        ' This runs after all texts have been set, as the last step of every language load.
        Recent4_Show() 'Show recent 4 files

    End Sub 'Language_Set

    ''' <summary>
    ''' This puts the window into the expired or demo state. The whole Help menu and ts_Exit are
    ''' left enabled.
    ''' </summary>
    Private Sub BASIC_Deactivating()
        'Set bExpired to TRUE
        bExpired = True
        ' The window width is set to a fixed 1200 whenever this runs.
        Me.Width = 1200

        ms_File.Enabled = False
        ms_Settings.Enabled = False
        ms_Edit.Enabled = False
        ms_Extra.Enabled = False
        ts_NewProject.Enabled = False
        ts_OpenFile.Enabled = False
        ts_SaveFile.Enabled = False
        ts_Print.Enabled = False

        ts_RecAdd.Enabled = False
        ts_RecCopy.Enabled = False
        ts_RecEdit.Enabled = False
        ts_RecDel.Enabled = False
        ts_Tool_Derf.Enabled = False
        ts_Tool_Knickung.Enabled = False

        ' With the grid disabled, the user cannot select or edit any record row.
        DataGridView_JALVERA.Enabled = False
        ' This record limit is the only value that separates the demo from the activated mode,
        ' where the limit is 1000.
        iDB_CountMax = 3 'Define records in db for demo
    End Sub

    ''' <summary>
    ''' This must switch back on every control that BASIC_Deactivating switches off, or that control
    ''' stays off after activation.
    ''' </summary>
    Private Sub BASIC_Activating()
        'Set bExpired to FALSE
        bExpired = False

        ms_File.Enabled = True
        ms_Settings.Enabled = True
        ms_Edit.Enabled = True
        ms_Extra.Enabled = True
        ' ms_Help_CylUpdate is only enabled here and is never disabled in BASIC_Deactivating.
        ms_Help_CylUpdate.Enabled = True

        ts_NewProject.Enabled = True
        ts_OpenFile.Enabled = True
        ts_SaveFile.Enabled = True
        ts_Print.Enabled = True

        ts_RecAdd.Enabled = True
        ts_RecCopy.Enabled = True
        ts_RecEdit.Enabled = True
        ts_RecDel.Enabled = True
        ts_Tool_Derf.Enabled = True
        ts_Tool_Knickung.Enabled = True

        DataGridView_JALVERA.Enabled = True
        ' The record limit is raised from 3 to 1000 together with the editing controls.
        iDB_CountMax = 1000 'Definieren wieviele Datensätze in der db_XY sein können (vomSW abhängig!)
    End Sub 'BASIC_Activating

    ''' <summary>
    ''' This removes the registration and trial controls from the toolbar and the Help menu, then
    ''' enables the full feature set. The trial-day label set in Language_Set stays hidden after
    ''' this.
    ''' </summary>
    Private Sub HideActivation()
        'Hide Reg
        ts_Activate.Visible = False
        ts_OrderForm.Visible = False
        ts_SeparatorX.Visible = False
        ts_SharewareLabel.Visible = False
        ms_Help_Activate.Visible = False
        BASIC_Activating()

    End Sub

    ''' <summary>
    ''' Windows Forms raises DrawItem only when the combo box's DrawMode is an owner-draw mode. Each
    ''' call paints the background and the text of one item.
    ''' </summary>
    Private Sub ComboBox_Unit_Q_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_Unit_Q.DrawItem

        ' Hintergrund zeichnen
        ' Beachte: e.DrawBackground zeichnet eine weiße Fläche, sofern
        '          der Ausgewählte Zustand (e.State) gesetzt ist.
        '          Dann färbt es den Hintergrund in der aktuellen Systemfarbe
        '          für die Markierungen ein.

        ' Index is -1 when there is no item to draw; reading Items(-1) would throw.
        If e.Index < 0 Then Exit Sub
        'Determine the text to be displayed
        Dim DisplayText As String = _
            ComboBox_Unit_Q.Items(e.Index)

        'Determine the background color to display with
        Dim BackColor As Color

        ' In VB, And binds tighter than Or, so this reads (State And HotLight) Or (State And
        ' Selected). Any nonzero result counts as True.
        If (e.State And DrawItemState.HotLight Or e.State And DrawItemState.Selected) Then
            ' Der Combobox-Eintrag ist markiert
            e.DrawBackground()
        Else
            ' Den Eintrag wie eine Tabelle färben
            BackColor = IIf(e.Index Mod 2 = 0, _
                Color.FromArgb(224, 224, 224), Color.WhiteSmoke)

            ' Füllt den Hintergrund mit der Farbe
            Using br As New SolidBrush(BackColor)
                e.Graphics.FillRectangle(br, e.Bounds)
            End Using

        End If

        ' Anschließend kann der Text wie normal gezeichnet werden
        Using br As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(DisplayText, e.Font, br, e.Bounds.X, e.Bounds.Y)
        End Using

    End Sub  'ComboBox_Unit_Q_DrawItem

End Class
