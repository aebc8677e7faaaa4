' Edits one cylinder row of the shared table sJALVERA. The load handler fills the inputs in one of
' three ways: from defaults for a new row, from the catalogue sCylTypeField when the row names a
' type, or from the row's own stored dimensions and type code for a user-defined cylinder.
' Berechnung runs during load, after unit changes and before each accept. Each accept path runs
' Berechnung, stops if iCylEdit_InputError is above zero, and otherwise calls Actualize_JALVERA,
' which writes the inputs and computed air consumption back into the row. The form relies on
' shared variables (iCylEditMode, iDB_Index, iDB_Count, iCylShowMode, the unit indices) being set
' before it loads.
Option Strict On
Partial Public Class frm_jalvera_cyledit
    Inherits System.Windows.Forms.Form

    '##########################################################################################
    'Subs and function - Form load

    Private Sub frm_jalvera_cyledit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The flag stays False while the controls are being filled. It becomes True again only
        ' after the inputs are populated, either before Fill_Combo_Choice in the new-row branch or
        ' before the managers run further down.
        bCylEdit_Initiated = False
        ' The form stays hidden while it is filled and calculated, and it is shown only at the end
        ' of this handler.
        Me.Hide()

        ' bCylEditChanged becomes True only in Actualize_JALVERA, so closing without accepting leaves
        ' it False.
        bCylEditChanged = False
        ' The error count starts at zero on every load. The accept handlers refuse to write while
        ' it is above zero.
        iCylEdit_InputError = 0

        Language_Set()

        '--- Reset DataGridView ---
        With DataGridView_Results
            ' The results grid is reduced to one row and no columns, so the first Berechnung
            ' builds it from empty.
            .RowCount = 1
            .ColumnCount = 0
            .Refresh()
        End With
        '--- End of Reset DataGridView ---

        Select Case iCylEditMode
            Case 1 'New
                ' The new position number is padded to two digits: iDB_Count 4 gives "05", and
                ' iDB_Count 9 gives "10". From 100 on it simply grows.
                If iDB_Count < 9 Then
                    TextBox_Input_Pos.Text = "0" & (iDB_Count + 1).ToString
                Else
                    TextBox_Input_Pos.Text = (iDB_Count + 1).ToString
                End If
                TextBox_Input_Stck.Text = "1"
                TextBox_Input_Remarks.Text = "-"
                TextBox_Input_Druck.Text = "6"
                TextBox_Input_Zyklen.Text = "1"
                ' Manufacturer, type and the Fr field are set only when empty, so text already in
                ' these boxes is kept.
                If TextBox_Input_ChoiceHerst.Text = "" Then
                    TextBox_Input_ChoiceHerst.Text = "-"
                End If
                If TextBox_Input_ChoiceType.Text = "" Then
                    TextBox_Input_ChoiceType.Text = "-"
                End If
                TextBox_Input_Hub.Text = "100"
                If TextBox_Input_Fr.Text = "" Then
                    TextBox_Input_Fr.Text = "10"
                End If

                iCylShowMode = 1

                iCylType_Index = 1
                iCylKolben_Index = 1
                ' The comma is replaced because Val reads only a period as the decimal point.
                ' "12,5" becomes "12.5" and yields 12.5, while Val("12,5") would stop at 12. The
                ' key is column 1 of catalogue entry 1 of type 1.
                dCylKolben_Index = CDec(Val(Replace(sCylTypeField(iCylType_Index, 1, 1), ",", ".")))
                bCylEdit_Initiated = True
                ' Here the catalogue choice is filled with bCylEdit_Initiated already True. In the
                ' catalogue branch of modes 2 and 3, Fill_Combo_Choice runs while the flag is
                ' still False.
                Fill_Combo_Choice()

            Case 2, 3 'Edit, Copy, Display
                TextBox_Input_Pos.Text = sJALVERA(iDB_Index, 1)
                TextBox_Input_Stck.Text = sJALVERA(iDB_Index, 2)

                ' Column 3 of the row holds the type index and column 4 the piston index. A type
                ' index of 0, which is also what Val returns for empty or non-numeric text, marks
                ' a user-defined cylinder whose dimensions sit in row columns 5 to 10. Any other
                ' value looks them up in catalogue columns 2 to 7.
                iCylType_Index = CInt(Val(sJALVERA(iDB_Index, 3)))
                iCylKolben_Index = CInt(Val(sJALVERA(iDB_Index, 4)))

                If iCylType_Index = 0 Then
                    dCylKolben_Index = CDec(Val(Replace(sJALVERA(iDB_Index, 5), ",", ".")))
                    TextBox_Input_Kolben.Text = sJALVERA(iDB_Index, 5)
                    TextBox_Input_Kolben2.Text = sJALVERA(iDB_Index, 6)
                    TextBox_Input_KS1_Links.Text = sJALVERA(iDB_Index, 7)
                    TextBox_Input_KS2_Links.Text = sJALVERA(iDB_Index, 8)
                    TextBox_Input_KS1_Rechts.Text = sJALVERA(iDB_Index, 9)
                    TextBox_Input_KS2_Rechts.Text = sJALVERA(iDB_Index, 10)
                Else
                    dCylKolben_Index = CDec(Val(Replace(sCylTypeField(iCylType_Index, iCylKolben_Index, 1), ",", ".")))
                    TextBox_Input_Kolben.Text = sCylTypeField(iCylType_Index, iCylKolben_Index, 2)
                    TextBox_Input_Kolben2.Text = sCylTypeField(iCylType_Index, iCylKolben_Index, 3)
                    TextBox_Input_KS1_Links.Text = sCylTypeField(iCylType_Index, iCylKolben_Index, 4)
                    TextBox_Input_KS2_Links.Text = sCylTypeField(iCylType_Index, iCylKolben_Index, 5)
                    TextBox_Input_KS1_Rechts.Text = sCylTypeField(iCylType_Index, iCylKolben_Index, 6)
                    TextBox_Input_KS2_Rechts.Text = sCylTypeField(iCylType_Index, iCylKolben_Index, 7)
                End If

                TextBox_Input_Hub.Text = sJALVERA(iDB_Index, 11)
                TextBox_Input_ChoiceHerst.Text = sJALVERA(iDB_Index, 12)
                ' The stored manufacturer and designation strings are also kept in the temporary
                ' variables.
                sCylHerst_Tmp = sJALVERA(iDB_Index, 12)
                TextBox_Input_ChoiceType.Text = sJALVERA(iDB_Index, 13)
                sCylBez_Tmp = sJALVERA(iDB_Index, 13)
                sCylEdit_JALVERA_TypNr = sJALVERA(iDB_Index, 14)
                TextBox_Input_Druck.Text = sJALVERA(iDB_Index, 15)
                TextBox_Input_Zyklen.Text = sJALVERA(iDB_Index, 16)
                ' The unit index read from column 17 later becomes ComboBox_Unit_C.SelectedIndex
                ' minus one, so it should lie between 1 and iUnit_C_Count. Mode 1 does not set it
                ' and keeps the current value.
                iUnit_C_Index = CInt(Val(sJALVERA(iDB_Index, 17)))
                TextBox_Input_Remarks.Text = sJALVERA(iDB_Index, 22)

                If iCylType_Index = 0 Then
                    iCylShowMode = 0 'User

                    ' sCylEdit_JALVERA_TypNr is read here by character position up to index 4, so it
                    ' must hold at least five characters or indexing throws. Character 0 picks the
                    ' piston type: "1" round, "2" flange, anything else swivel.
                    Select Case sCylEdit_JALVERA_TypNr(0)
                        Case "1"c
                            RadioButton_KTyp_Rd.Checked = True
                            RadioButton_KTyp_Fl.Checked = False
                            RadioButton_KTyp_Schwenk.Checked = False
                        Case "2"c
                            RadioButton_KTyp_Rd.Checked = False
                            RadioButton_KTyp_Fl.Checked = True
                            RadioButton_KTyp_Schwenk.Checked = False
                        Case Else
                            RadioButton_KTyp_Rd.Checked = False
                            RadioButton_KTyp_Fl.Checked = False
                            RadioButton_KTyp_Schwenk.Checked = True
                    End Select
                    CheckBoxKS_gleich.Checked = False
                    iCylEdit_LiRe_gleich = 0

                    ' Character 1 selects the cross-section variant. "1" or "3" selects E and
                    ' disables the equal-sides box. "2" or "4" selects B and checks the box when
                    ' characters 3 and 4 match. For example, "14144" gives B, checked, and
                    ' iCylEdit_LiRe_gleich = 1. Any other character leaves both buttons as they
                    ' were.
                    Select Case sCylEdit_JALVERA_TypNr(1)
                        Case "1"c, "3"c
                            RadioButton_KS_E.Checked = True
                            RadioButton_KS_B.Checked = False
                            CheckBoxKS_gleich.Enabled = False
                        Case "2"c, "4"c
                            RadioButton_KS_E.Checked = False
                            RadioButton_KS_B.Checked = True
                            CheckBoxKS_gleich.Enabled = True
                            If sCylEdit_JALVERA_TypNr(3) = sCylEdit_JALVERA_TypNr(4) Then
                                CheckBoxKS_gleich.Checked = True
                                iCylEdit_LiRe_gleich = 1
                            End If
                    End Select

                    ' Character 2 sets the action mode: "1" selects E, "3" selects EZ, and
                    ' anything else selects D.
                    Select Case sCylEdit_JALVERA_TypNr(2)
                        Case "1"c
                            RadioButton_wirk_E.Checked = True
                            RadioButton_wirk_D.Checked = False
                            RadioButton_wirk_EZ.Checked = False
                        Case "3"c
                            RadioButton_wirk_E.Checked = False
                            RadioButton_wirk_D.Checked = False
                            RadioButton_wirk_EZ.Checked = True
                        Case Else
                            RadioButton_wirk_E.Checked = False
                            RadioButton_wirk_D.Checked = True
                            RadioButton_wirk_EZ.Checked = False
                    End Select

                    ' Character 4 picks the cross-section shape: "1" R, "2" Q, "3" Hex, anything
                    ' else rectangle. Only the chosen button is set True here.
                    Select Case sCylEdit_JALVERA_TypNr(4)
                        Case "1"c
                            RadioButton_KS_R.Checked = True
                        Case "2"c
                            RadioButton_KS_Q.Checked = True
                        Case "3"c
                            RadioButton_KS_Hex.Checked = True
                        Case Else
                            RadioButton_KS_Rechteck.Checked = True
                    End Select

                Else
                    ' A catalogue entry shows manufacturer mode, and the choice combo is filled
                    ' from the catalogue.
                    iCylShowMode = 1 'Hersteller
                    Fill_Combo_Choice()
                End If
        End Select

        ' The unit combos are filled after the mode branches, so a unit index read from the row is
        ' already in place.
        Fill_Combo_Unit_Q()
        Fill_Combo_Unit_C()

        ' The toolbar, status and graphics managers and the calculation run only after all inputs
        ' are set. The calculated result is therefore on screen when the form becomes visible.
        bCylEdit_Initiated = True
        TB_Manager()
        SB_Manager()
        GFX_Manager()

        Berechnung()

        Me.Show()
        TextBox_Input_Pos.Focus()

    End Sub

    '##########################################################################################
    'Subs and function - ToolBar Manager

    Private Sub TB_Manager()

        ' iDec is the number of decimal places, from 0 to 7. At 0 the minus button is disabled and
        ' at 7 the plus button is. Values 1 to 6 enable both, which re-enables a button after it
        ' has left an end of the range. Other values change nothing.
        Select Case iDec
            Case 0
                ts_DecMinus.Enabled = False
            Case 1, 2, 3, 4, 5, 6
                ts_DecMinus.Enabled = True
                ts_DecPlus.Enabled = True
            Case 7
                ts_DecPlus.Enabled = False
        End Select

        ' The menu and toolbar check marks both mirror iCylShowMode. A value other than 0 or 1
        ' leaves them unchanged.
        Select Case iCylShowMode
            Case 0
                ms_CylShowDB.Checked = False
                ms_CylShowUser.Checked = True
                ts_CylShowDB.Checked = False
                ts_CylShowUser.Checked = True
            Case 1
                ms_CylShowDB.Checked = True
                ms_CylShowUser.Checked = False
                ts_CylShowDB.Checked = True
                ts_CylShowUser.Checked = False
        End Select
    End Sub

    '##########################################################################################
    'Subs and function - Menu's & ToolStrip's

    Private Sub ms_Choice_Accept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Choice_Accept.Click
        ' The calculation runs first so that the error count and the air consumption values
        ' written by Actualize_JALVERA match the current inputs. If there is an input error, the
        ' form stays open and nothing is written.
        Berechnung()
        If iCylEdit_InputError > 0 Then Exit Sub
        Actualize_JALVERA()
        Me.Close()
    End Sub

    Private Sub ms_Choice_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Choice_Cancel.Click
        ' Closing without accepting writes nothing and leaves bCylEditChanged False.
        Me.Close()
    End Sub

    'Change Viewmode (DB / User)
    Private Sub ms_CylShowDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_CylShowDB.Click
        iCylShowMode = 1
        CylMode_Switch()
    End Sub

    'Change Viewmode (DB / User)
    Private Sub ms_CylShowUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_CylShowUser.Click
        iCylShowMode = 0
        CylMode_Switch()
    End Sub

    Private Sub ms_Tool_Derf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Tool_Derf.Click
        ' iToolStart is set to 1 before each tool form opens. ShowDialog is modal, so this form
        ' waits until the tool form closes.
        iToolStart = 1
        frm_jalvera_tool_derf.ShowDialog()
    End Sub

    Private Sub ms_Tool_Knickung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Tool_Knickung.Click
        iToolStart = 1
        frm_jalvera_tool_knickung.ShowDialog()
    End Sub

    Private Sub ms_Tool_UnitConv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Tool_UnitConv.Click
        iToolStart = 1
        frm_jalvera_tool_unitconv.ShowDialog()
    End Sub

    Private Sub ms_Help_ShowHelpfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_Help_ShowHelpfile.Click
        BASIC_ShowHelpFile()
    End Sub

    Private Sub ts_Accept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_Accept.Click
        ' This is the same calculate, check, write and close sequence as the menu accept.
        Berechnung()
        If iCylEdit_InputError > 0 Then Exit Sub
        Actualize_JALVERA()
        Me.Close()
    End Sub

    Private Sub ts_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_Exit.Click
        Me.Close()
    End Sub

    'Change Viewmode (DB / User)
    Private Sub ts_CylShowDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_CylShowDB.Click
        iCylShowMode = 1
        CylMode_Switch()
    End Sub

    'Change Viewmode (DB / User)
    Private Sub ts_CylShowUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_CylShowUser.Click
        iCylShowMode = 0
        CylMode_Switch()
    End Sub

    Private Sub ts_Tool_Derf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_Tool_Derf.Click
        iToolStart = 1
        frm_jalvera_tool_derf.ShowDialog()
    End Sub

    Private Sub ts_Tool_Knickung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_Tool_Knickung.Click
        iToolStart = 1
        frm_jalvera_tool_knickung.ShowDialog()
    End Sub

    Private Sub ts_Tool_UnitConv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_Tool_UnitConv.Click
        iToolStart = 1
        frm_jalvera_tool_unitconv.ShowDialog()
    End Sub

    Private Sub ts_ShowHelpFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_ShowHelpFile.Click
        BASIC_ShowHelpFile()
    End Sub

    '##########################################################################################
    'Subs and function - Buttons & Textboxes

    'Accept and close
    Private Sub btn_Accept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Accept.Click
        ' This is the same calculate, check, write and close sequence as the menu and toolbar
        ' accept.
        Berechnung()
        If iCylEdit_InputError > 0 Then Exit Sub
        Actualize_JALVERA()
        Me.Close()
    End Sub

    'Close Window
    Private Sub btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exit.Click
        Me.Close()
    End Sub

    'Start calculation
    Private Sub btn_Calc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Calc.Click
        Berechnung()
    End Sub

    Private Sub btn_Info_Fr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Info_Fr.Click
        ' Entry 1 of message group 70 is the box title, and entries 2 to 6 are its lines.
        MsgBox(sLX_MSG(70, 2) & vbNewLine & _
               sLX_MSG(70, 3) & vbNewLine & _
               sLX_MSG(70, 4) & vbNewLine & _
               sLX_MSG(70, 5) & vbNewLine & _
               sLX_MSG(70, 6), _
               vbInformation, sLX_MSG(70, 1))
    End Sub

    '##########################################################################################
    'Subs and function - Others

    'Write Data to DB
    Private Sub Actualize_JALVERA()

        ' Setting this flag is how callers can tell that the row was written rather than
        ' cancelled.
        bCylEditChanged = True

        Select Case iCylEditMode
            ' Modes 1 and 2 append a row: iDB_Count is incremented and the new count becomes the
            ' row index. Mode 3 overwrites the row at iDB_Index. Nothing here checks that sJALVERA
            ' has room for an appended row.
            Case 1, 2
                'Create new position
                iDB_Count += 1
                iDB_Index = iDB_Count
            Case 3
        End Select

        ' Column 0 holds the row's own index as text.
        sJALVERA(iDB_Index, 0) = Trim(iDB_Index.ToString)
        sJALVERA(iDB_Index, 1) = Trim(TextBox_Input_Pos.Text)
        sJALVERA(iDB_Index, 2) = Trim(TextBox_Input_Stck.Text)
        sJALVERA(iDB_Index, 5) = Trim(TextBox_Input_Kolben.Text)
        sJALVERA(iDB_Index, 6) = Trim(TextBox_Input_Kolben2.Text)
        sJALVERA(iDB_Index, 7) = Trim(TextBox_Input_KS1_Links.Text)
        sJALVERA(iDB_Index, 8) = Trim(TextBox_Input_KS2_Links.Text)
        sJALVERA(iDB_Index, 9) = Trim(TextBox_Input_KS1_Rechts.Text)
        sJALVERA(iDB_Index, 10) = Trim(TextBox_Input_KS2_Rechts.Text)
        sJALVERA(iDB_Index, 11) = Trim(TextBox_Input_Hub.Text)
        sJALVERA(iDB_Index, 14) = sCylEdit_JALVERA_TypNr
        sJALVERA(iDB_Index, 15) = Trim(TextBox_Input_Druck.Text)
        sJALVERA(iDB_Index, 16) = Trim(TextBox_Input_Zyklen.Text)
        sJALVERA(iDB_Index, 17) = Trim(iUnit_C_Index.ToString)
        ' Columns 18 to 21 store the air consumption values left by the most recent Berechnung.
        ' The accept paths run it just before this call.
        sJALVERA(iDB_Index, 18) = Trim(dLuftverbrauch_Q12_mm3.ToString)
        sJALVERA(iDB_Index, 19) = Trim(dLuftverbrauch_Q12ges_mm3.ToString)
        sJALVERA(iDB_Index, 20) = Trim(dLuftverbrauch_Zyklus_mm3_pro_min.ToString)
        sJALVERA(iDB_Index, 21) = Trim(dLuftverbrauch_Zyklus_ges_mm3_pro_min.ToString)
        sJALVERA(iDB_Index, 22) = Trim(TextBox_Input_Remarks.Text)

        ' In user mode, columns 3 and 4 get "0" so that a later load takes the user-defined path,
        ' and the manufacturer comes from the text box. In catalogue mode the indices are stored
        ' and the manufacturer name comes from sCylHerst. Other modes leave columns 3, 4 and 12
        ' untouched.
        Select Case iCylShowMode
            Case 0
                sJALVERA(iDB_Index, 3) = "0" 'Cyl-Herst not in DB !!!
                sJALVERA(iDB_Index, 4) = "0" 'Cyl-Bez not in DB !!!
                sJALVERA(iDB_Index, 12) = Trim(TextBox_Input_ChoiceHerst.Text)
            Case 1
                sJALVERA(iDB_Index, 3) = iCylType_Index.ToString
                sJALVERA(iDB_Index, 4) = iCylKolben_Index.ToString
                sJALVERA(iDB_Index, 12) = sCylHerst(iCylType_Index)
        End Select

        ' Column 13 is filled from sCylBez_Tmp after Create_CylBez_Tmp has rebuilt it. The
        ' designation is therefore derived when the row is written, not read from the type text
        ' box.
        Create_CylBez_Tmp()
        sJALVERA(iDB_Index, 13) = sCylBez_Tmp

    End Sub

    'Combobox Einheit C
    Private Sub Fill_Combo_Unit_C()
        Dim i As Integer

        With ComboBox_Unit_C
            .Items.Clear()
            ' The unit tables are 1-based while combo items are 0-based, so unit i lands at item i
            ' - 1.
            For i = 1 To iUnit_C_Count
                .Items.Add(sUnit_C(i, 1))
            Next
            ' Changing SelectedIndex raises SelectedIndexChanged. The handler below, and its
            ' Berechnung call, can therefore run while the form is loading.
            .SelectedIndex = iUnit_C_Index - 1
            .Refresh()
        End With
    End Sub

    'Combobox Einheit C
    Private Sub ComboBox_Unit_C_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Unit_C.SelectedIndexChanged
        With ComboBox_Unit_C
            ' The index is converted back to 1-based. Column 1 of the unit table is the label text
            ' and column 3 the tooltip.
            iUnit_C_Index = .SelectedIndex + 1
            ULabel_C.Text = sUnit_C(iUnit_C_Index, 1)
        End With
        ToolTip_Unit_C.SetToolTip(ULabel_C, sUnit_C(iUnit_C_Index, 3))
        ' Changing the consumption unit recalculates at once.
        Berechnung()
    End Sub

    'Combobox Einheit Q
    Private Sub Fill_Combo_Unit_Q()
        Dim i As Integer

        With ComboBox_Unit_Q
            .Items.Clear()
            For i = 1 To iUnit_Q_Count
                .Items.Add(sUnit_Q(i, 1))
            Next
            .SelectedIndex = iUnit_Q_Index - 1
            .Refresh()
        End With
    End Sub

    'Combobox Einheit Q
    Private Sub ComboBox_Unit_Q_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Unit_Q.SelectedIndexChanged
        With ComboBox_Unit_Q
            iUnit_Q_Index = .SelectedIndex + 1
            ULabel_Q.Text = sUnit_Q(iUnit_Q_Index, 1)
        End With
        ToolTip_Unit_Q.SetToolTip(ULabel_Q, sUnit_Q(iUnit_Q_Index, 3))

        'Update main-form
        Berechnung()
        ' The Q unit is shared with the main form, so its combo is moved to the same 0-based item
        ' to keep both forms in step.
        frm_jalvera_main.ComboBox_Unit_Q.SelectedIndex = iUnit_Q_Index - 1
        frm_jalvera_main.ComboBox_Unit_Q.Refresh()
    End Sub


End Class
