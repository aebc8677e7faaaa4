' Partial class of the cylinder edit form that puts localized text on its menus, toolbar, labels,
' radio buttons and buttons, keeps the status bar up to date, and paints alternating row colors in
' four owner-drawn combo boxes. The decimal buttons change the shared counter iDec and then
' refresh both this form and frm_jalvera_main: status bars, toolbars, calculation and the main
' grid. The cylinder designation comes from the two text boxes when iCylShowMode is 0, or from the
' database arrays selected by iCylType_Index and iCylKolben_Index when it is 1. It is written into
' the shared sCylHerst_Tmp and sCylBez_Tmp every time SB_Manager runs. Language_Set reads only
' shared string arrays, so those arrays need entries at every index it uses before it is called.
Partial Public Class frm_jalvera_cyledit
    Inherits System.Windows.Forms.Form

#Region "Language"
    '#### Language sub ####################################################################################################################################################################################
    Private Sub Language_Set()
        ' The title starts as the plain general string and is only extended in the licence case
        ' below.
        Me.Text = sLX_General(1)

        ' Val reads the leading number of the licence string and returns 0 for text that does not
        ' start with digits, so only a value of exactly 71 adds the second general string after a
        ' dash.
        If Val(sLicNr) = 71 Then
            Me.Text = sLX_General(1) + " - " + sLX_General(16) 'PneCalc + Lizenz Kunde
        End If

        '###### Set MS - Items - Label ##########################
        ms_Choice.Text = sLX_Cyl_MenuStrip(1)
        ms_Choice_Accept.Text = sLX_Cyl_MenuStrip(11)
        ms_Choice_Cancel.Text = sLX_Cyl_MenuStrip(12)
        ms_View.Text = sLX_Cyl_MenuStrip(2)
        ms_CylShowDB.Text = sLX_Cyl_MenuStrip(21)
        ms_CylShowUser.Text = sLX_Cyl_MenuStrip(22)
        ms_Extra.Text = sLX_Main_MenuBar(5)
        ms_Tool_Derf.Text = sLX_Main_MenuBar(51)
        ms_Tool_Knickung.Text = sLX_Main_MenuBar(52)
        ms_Tool_UnitConv.Text = sLX_Main_MenuBar(53)
        ms_Help.Text = sLX_Cyl_MenuStrip(3)
        ms_Help_ShowHelpfile.Text = sLX_Cyl_MenuStrip(31)

        '###### Set ToolStipButtons - Tooltips #####################################
        ts_Accept.ToolTipText = sLX_Cyl_MenuStrip(11)
        ts_Exit.ToolTipText = sLX_Cyl_MenuStrip(12)
        ts_CylShowDB.ToolTipText = sLX_Cyl_MenuStrip(21)
        ts_CylShowUser.ToolTipText = sLX_Cyl_MenuStrip(22)
        ts_DecPlus.ToolTipText = sLX_Main_ToolBar(8)
        ts_DecMinus.ToolTipText = sLX_Main_ToolBar(9)
        ts_ShowHelpFile.ToolTipText = sLX_Cyl_MenuStrip(31)
        ts_Tool_Derf.ToolTipText = sLX_Main_MenuBar(51)
        ts_Tool_Knickung.ToolTipText = sLX_Main_MenuBar(52)
        ts_Tool_UnitConv.ToolTipText = sLX_Main_MenuBar(53)

        '###### Set Labels ##########################################################
        Label_Head_Input.Text = sLX_Cyl_Header_Label(1)
        Label_Head_Cyl.Text = sLX_Cyl_Header_Label(2)
        Label_Head_Results.Text = sLX_Cyl_Header_Label(3)
        Label_Input_Pos.Text = sLX_Cyl_Header_Label(5)
        Label_Input_Stck.Text = sLX_Cyl_Header_Label(6)
        Label_Input_Remarks.Text = sLX_Cyl_Header_Label(7)
        Label_Input_Druck.Text = sLX_Cyl_Header_Label(8)
        ' Unit labels are fixed literals rather than entries from the language arrays, so bar, mm,
        ' % and N look the same in every language.
        Label_Unit_Druck.Text = "bar"
        Label_Input_Zyklen.Text = sLX_Cyl_Header_Label(9)
        Label_Input_Choice.Text = sLX_Cyl_Header_Label(10)
        Label_Input_Kolben.Text = sLX_Cyl_Header_Label(11)
        Label_Unit_Kolben.Text = "mm"
        Label_Input_Kolbenstange_Links.Text = sLX_Cyl_Header_Label(12)
        Label_Unit_Kolbenstange_Links.Text = "mm"
        Label_Unit_Kolbenstange_Rechts.Text = "mm"
        Label_Input_Hub.Text = sLX_Cyl_Header_Label(14)
        Label_Unit_Hub.Text = "mm"
        Label_Input_Fr.Text = sLX_Cyl_Header_Label(15)
        Label_Unit_Fr.Text = "%"
        Label_Input_FFeder.Text = sLX_Cyl_Header_Label(25)
        Label_Unit_FFeder.Text = "N"

        '###### Set Radiobuttons #####################################################
        RadioButton_KTyp_Rd.Text = sLX_Cyl_Header_Label(27)
        RadioButton_KTyp_Fl.Text = sLX_Cyl_Header_Label(28)
        RadioButton_KTyp_Schwenk.Text = sLX_Cyl_Header_Label(47)

        RadioButton_KS_E.Text = sLX_Cyl_Header_Label(18)
        RadioButton_KS_B.Text = sLX_Cyl_Header_Label(19)
        CheckBoxKS_gleich.Text = sLX_Cyl_Header_Label(45)

        RadioButton_wirk_E.Text = sLX_Cyl_Header_Label(16)
        RadioButton_wirk_D.Text = sLX_Cyl_Header_Label(17)
        RadioButton_wirk_EZ.Text = sLX_Cyl_Header_Label(22)

        RadioButton_KS_R.Text = sLX_Cyl_Header_Label(20)
        RadioButton_KS_Q.Text = sLX_Cyl_Header_Label(21)
        RadioButton_KS_Hex.Text = sLX_Cyl_Header_Label(29)
        RadioButton_KS_Rechteck.Text = sLX_Cyl_Header_Label(30)

        '###### Set Additionals ########################################################
        Label_Info_Anschluss.Text = sLX_Cyl_Header_Label(23) 'S.13: Anschluss

        '###### Set Buttons ################################################
        btn_Exit.Text = sLX_Cyl_Buttons(1)
        btn_Accept.Text = sLX_Cyl_Buttons(2)
        btn_Calc.Text = sLX_Cyl_Buttons(3)
        ' The info button next to the friction input gets its localized text as a tooltip only;
        ' its own caption is left unchanged.
        ToolTip_Info.SetToolTip(btn_Info_Fr, sLX_Cyl_Buttons(4))

        '###### Set Label1 - Ergebnis #######################################################
        Label_Result1.Text = sLX_Main_Header_Label_Buttons(1)

        '###### Set ToolStripStatusLabels ########################################################
        ToolStripStatusLabel_DS.ToolTipText = sLX_Main_Header_Label_Buttons(7)

        ' Only the tooltips are set here; the date and time texts are written by Timer1_Tick.
        ToolStripStatusLabel_Date.ToolTipText = sLX_Main_Header_Label_Buttons(8)
        ToolStripStatusLabel_Time.ToolTipText = sLX_Main_Header_Label_Buttons(9)

        '##### End ########################################################################

    End Sub
    '#### End Language Sub ################################################################################################################################################################################

#End Region

#Region "Sub"
    '#### Begin Sub ######################################################################################################################################################################################
    Private Sub ts_DecPlus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ts_DecPlus.Click
        '#### IF YOU CHANGE Here then also change in Calc Item >>  Change= "Druck erhöhen"
        iDec += 1
        ' The order matters: status bars and toolbars of both forms first, then the recalculation,
        ' then the main grid is refilled from the new results. iUnit_Q_Index is stored one-based,
        ' so 1 is subtracted for the zero-based SelectedIndex; for example, 2 selects the second
        ' unit. Nothing here caps iDec, and SB_Manager shows a fixed text instead of the number
        ' once it reaches 7.
        SB_Manager()
        frm_jalvera_main.SB_Manager()
        TB_Manager()
        frm_jalvera_main.TB_Manager()
        Berechnung()
        frm_jalvera_main.Fill_DG_JALVERA()
        frm_jalvera_main.ComboBox_Unit_Q.SelectedIndex = iUnit_Q_Index - 1
        frm_jalvera_main.ComboBox_Unit_Q.Refresh()
    End Sub

    Private Sub ts_DecMinus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ts_DecMinus.Click
        '#### IF YOU CHANGE Here then also change in Calc Item >>  Change= "Druck vermindern"
        iDec -= 1
        ' Runs the same refresh sequence as the plus button, in the same order, so both handlers
        ' and the calc item noted above have to change together.
        SB_Manager()
        frm_jalvera_main.SB_Manager()
        TB_Manager()
        frm_jalvera_main.TB_Manager()
        Berechnung()
        frm_jalvera_main.Fill_DG_JALVERA()
        frm_jalvera_main.ComboBox_Unit_Q.SelectedIndex = iUnit_Q_Index - 1
        frm_jalvera_main.ComboBox_Unit_Q.Refresh()
    End Sub

    ''' <summary>
    ''' Builds the manufacturer and designation text shown in the status bar and type box. With
    ''' iCylShowMode 0 it takes the trimmed text boxes as typed. With 1 it composes them from the
    ''' database arrays. For any other value both shared temps keep whatever they held before.
    ''' </summary>
    Private Sub Create_CylBez_Tmp()
        Select Case iCylShowMode
            Case Is = 0 'use TextBox
                sCylHerst_Tmp = Trim(TextBox_Input_ChoiceHerst.Text)
                sCylBez_Tmp = Trim(TextBox_Input_ChoiceType.Text)
            Case Is = 1 'use Combobox
                sCylHerst_Tmp = sCylHerst(iCylType_Index)
                ' The manufacturer text box is overwritten with the database value, so in this
                ' mode it always mirrors the selected type.
                TextBox_Input_ChoiceHerst.Text = sCylHerst(iCylType_Index)
                ' Piston codes 1 to 4 join base name, piston field and stroke text with dashes.
                ' Code 5 leaves out the stroke. For example, base ABC, field 32 and stroke 100
                ' give ABC-32-100 for codes 1 to 4 and ABC-32 for code 5. Any other code leaves
                ' sCylBez_Tmp as it was.
                Select Case sCylEdit_KTypRdFl
                    Case Is = "1" 'Rund Rundkolben
                        sCylBez_Tmp = sCylBez(iCylType_Index) & "-" & sCylTypeField(iCylType_Index, iCylKolben_Index, 1) & "-" & TextBox_Input_Hub.Text
                    Case Is = "2" 'Rund Hybridkolben
                        sCylBez_Tmp = sCylBez(iCylType_Index) & "-" & sCylTypeField(iCylType_Index, iCylKolben_Index, 1) & "-" & TextBox_Input_Hub.Text
                    Case Is = "3" 'Rund Rechteckkolben
                        sCylBez_Tmp = sCylBez(iCylType_Index) & "-" & sCylTypeField(iCylType_Index, iCylKolben_Index, 1) & "-" & TextBox_Input_Hub.Text
                    Case Is = "4" 'Rund Tandemkolben
                        sCylBez_Tmp = sCylBez(iCylType_Index) & "-" & sCylTypeField(iCylType_Index, iCylKolben_Index, 1) & "-" & TextBox_Input_Hub.Text
                    Case Is = "5" 'Flach Kolben
                        sCylBez_Tmp = sCylBez(iCylType_Index) & "-" & sCylTypeField(iCylType_Index, iCylKolben_Index, 1)
                End Select
                ' A suffix that trims to a single dash means none. Any other suffix is appended
                ' without a separator, so ABC-32-100 with /S becomes ABC-32-100/S.
                If Trim(sCylBez2(iCylType_Index)) = "-" Then
                Else
                    sCylBez_Tmp = sCylBez_Tmp & sCylBez2(iCylType_Index)
                End If
        End Select
    End Sub

    Private Sub SB_Manager()
        ' Below 7 the decimal count is shown as a number. From 7 upward the fixed text at index 6
        ' is shown in its place.
        If iDec < 7 Then
            ToolStripStatusLabel_DS.Text = sLX_Main_Header_Label_Buttons(5) & iDec.ToString
        Else
            ToolStripStatusLabel_DS.Text = sLX_Main_Header_Label_Buttons(5) & sLX_Main_Header_Label_Buttons(6)
        End If

        ' Every status refresh rebuilds the designation, so the selection label always reflects
        ' the current inputs. In database mode it also rewrites the manufacturer text box.
        Create_CylBez_Tmp()
        ToolStripStatusLabel_Auswahl.Text = sLX_Cyl_Header_Label(24) & sCylHerst_Tmp & " - " & sCylBez_Tmp
    End Sub

    ''' <summary>
    ''' Switches between user input and database choice, then refreshes toolbar, status bar,
    ''' graphics and results for either mode.
    ''' </summary>
    Private Sub CylMode_Switch()
        Select Case iCylShowMode
            Case Is = 0 'User
                'Nothing to do only TextboxENABLED: False=> frm_jalvera_cyledit.TextBox_Input_ChoiceHerst
            Case Else 'DB
                ' The type index is reset to 1 before the lists are refilled, so the designation
                ' built below uses entry 1 of the type arrays rather than a stale index.
                iCylType_Index = 1
                Fill_Combo_Choice()
                Fill_Combo_Kolben()
                ' The designation is rebuilt from the refilled lists before the type box takes it.
                Create_CylBez_Tmp()
                TextBox_Input_ChoiceType.Text = sCylBez_Tmp
        End Select

        ' Toolbar and status bar are refreshed before the graphics and the calculation, in both
        ' modes.
        TB_Manager()
        SB_Manager()
        GFX_Manager()
        Berechnung()
    End Sub

#End Region

#Region "Control Update and BackColor"
    '##########################################################################################################
    'This part handle the timer from System clock for StatusBar
    '##########################################################################################################
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The interval is set on each tick, so only the first tick uses the designer's interval
        ' and every later tick comes after 1000 ms.
        Timer1.Interval = 1000 'Timer Refresh All 1000ms

        ' Long date and time formats follow the current culture.
        ToolStripStatusLabel_Date.Text = Now.ToLongDateString()
        ToolStripStatusLabel_Time.Text = Now.ToLongTimeString()
    End Sub

    ''' <summary>
    ''' Each key release in an input that feeds the designation refreshes the status bar, so the
    ''' selection label follows typing. In database mode the stroke text is part of the designation
    ''' for piston codes 1 to 4.
    ''' </summary>
    Private Sub TextBox_Input_Hub_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Input_Hub.KeyUp
        SB_Manager()
    End Sub

    Private Sub TextBox_Input_Kolben_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Input_Kolben.KeyUp
        SB_Manager()
    End Sub

    Private Sub TextBox_Input_Kolben2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Input_Kolben2.KeyUp
        SB_Manager()
    End Sub

    Private Sub TextBox_Input_ChoiceType_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Input_ChoiceType.KeyUp
        SB_Manager()
    End Sub

    Private Sub TextBox_Input_ChoiceHerst_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Input_ChoiceHerst.KeyUp
        SB_Manager()
    End Sub

    '@@@ ComboBox_Input_Choice @@@@@'
    Private Sub ComboBox_Input_Choice_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_Input_Choice.DrawItem
        ' Index is -1 when there is no item to paint, for example an empty combo box, so nothing
        ' is drawn.
        If e.Index < 0 Then Exit Sub
        Dim cmb As ComboBox = ComboBox_Input_Choice
        Dim txt As String = CStr(cmb.Items(e.Index))
        Dim clr As Color

        ' When either the hot-light or the selected bit is set, the system highlight background is
        ' used. Otherwise rows alternate colors: index 0 gets gray 224,224,224, index 1
        ' WhiteSmoke, index 2 gray again.
        If ((e.State And DrawItemState.HotLight) Or _
         (e.State And DrawItemState.Selected)) <> 0 Then
            e.DrawBackground()
        Else
            clr = CType(IIf(e.Index Mod 2 = 0, _
              Color.FromArgb(224, 224, 224), Color.WhiteSmoke), _
              System.Drawing.Color)
            ' Using disposes each brush after the fill, so repeated paints do not hold GDI
            ' objects.
            Using br As New SolidBrush(clr)
                e.Graphics.FillRectangle(br, e.Bounds)
            End Using
        End If

        ' Text is drawn in the state's foreground color at the top-left of the item bounds, with
        ' no extra padding.
        Using br As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(txt, e.Font, br, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    '@@@ ComboBox_Input_Kolben @@@@@'
    Private Sub ComboBox_Input_Kolben_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_Input_Kolben.DrawItem
        ' Same alternating paint as the choice combo box, applied to the piston list.
        If e.Index < 0 Then Exit Sub
        Dim cmb As ComboBox = ComboBox_Input_Kolben
        Dim txt As String = CStr(cmb.Items(e.Index))
        Dim clr As Color

        If ((e.State And DrawItemState.HotLight) Or _
         (e.State And DrawItemState.Selected)) <> 0 Then
            e.DrawBackground()
        Else
            clr = CType(IIf(e.Index Mod 2 = 0, _
              Color.FromArgb(224, 224, 224), Color.WhiteSmoke), _
              System.Drawing.Color)
            Using br As New SolidBrush(clr)
                e.Graphics.FillRectangle(br, e.Bounds)
            End Using
        End If

        Using br As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(txt, e.Font, br, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    '@@@ ComboBox_Unit_C @@@@@'
    Private Sub ComboBox_Unit_C_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_Unit_C.DrawItem
        ' Same alternating paint as the choice combo box, applied to the unit list of this form.
        If e.Index < 0 Then Exit Sub
        Dim cmb As ComboBox = ComboBox_Unit_C
        Dim txt As String = CStr(cmb.Items(e.Index))
        Dim clr As Color

        If ((e.State And DrawItemState.HotLight) Or _
         (e.State And DrawItemState.Selected)) <> 0 Then
            e.DrawBackground()
        Else
            clr = CType(IIf(e.Index Mod 2 = 0, _
              Color.FromArgb(224, 224, 224), Color.WhiteSmoke), _
              System.Drawing.Color)
            Using br As New SolidBrush(clr)
                e.Graphics.FillRectangle(br, e.Bounds)
            End Using
        End If

        Using br As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(txt, e.Font, br, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    '@@@ ComboBox_Unit_Q @@@@@'
    Private Sub ComboBox_Unit_Q_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_Unit_Q.DrawItem
        ' Same alternating paint as the choice combo box. This handler is bound to this form's
        ' control, not the one on frm_jalvera_main.
        If e.Index < 0 Then Exit Sub
        Dim cmb As ComboBox = ComboBox_Unit_Q
        Dim txt As String = CStr(cmb.Items(e.Index))
        Dim clr As Color

        If ((e.State And DrawItemState.HotLight) Or _
         (e.State And DrawItemState.Selected)) <> 0 Then
            e.DrawBackground()
        Else
            clr = CType(IIf(e.Index Mod 2 = 0, _
              Color.FromArgb(224, 224, 224), Color.WhiteSmoke), _
              System.Drawing.Color)
            Using br As New SolidBrush(clr)
                e.Graphics.FillRectangle(br, e.Bounds)
            End Using
        End If

        Using br As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(txt, e.Font, br, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

#End Region

#Region "CheckBox"
    '### Begin Checkboxes #############################################################################################################
    Private Sub CheckBoxKS_gleich_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxKS_gleich.CheckedChanged
        ' The graphics are redrawn on toggle only in user mode. In database mode changing the box
        ' does not redraw anything.
        If iCylShowMode = 0 Then
            GFX_Manager()
        End If
    End Sub

    '#### End Checkboxes ##############################################################################################################
#End Region

End Class
