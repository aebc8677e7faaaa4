' Partial form class code that lets the user pick an entry from a table of types held in parallel
' arrays, then a sub-entry from that type's own table, and mirrors the picked values into radio
' buttons, panels, text boxes and the sCylEdit_* strings. Fill_Combo_Choice fills the first combo
' and selects the current iCylType_Index, which runs the choice handler. That handler maps the
' sorted text back to a type index, copies the type's codes, sets the radio buttons, then calls
' GFX_Manager and Fill_Combo_Kolben. Fill_Combo_Kolben selects the entry matching
' dCylKolben_Index, whose handler fills the detail fields and calls SB_Manager and Berechnung.
' Each radio handler writes a numeric code string into an sCylEdit_* field, and when iCylShowMode
' is 0 it also resets dependent codes and calls GFX_Manager; some handlers check other buttons, so
' one click can run several handlers in turn.
Partial Public Class frm_jalvera_cyledit
    Inherits System.Windows.Forms.Form

    Private Sub Fill_Combo_Choice()
        '--- füllt die DropDown Box mit allen vorhandenen Typen ---
        Dim i, j As Integer
        Dim sTxt1, sTxt2 As String
        '--- Variablen reinitiaisieren ---
        sTxt1 = ""
        sTxt2 = ""
        ' j stays 0 if no item matches, so the first sorted entry is selected in that case.
        j = 0
        With ComboBox_Input_Choice
            .Items.Clear()
            For i = 1 To iCylType_Count
                ' A second part of "-" means the type has no suffix, so the text ends in "-..."
                ' followed by a tab and the long name in brackets; the choice handler rebuilds
                ' exactly these strings, so both formats must stay identical.
                If sCylBez2(i) = "-" Then
                    .Items.Add(sCylHerst(i) & " - " & sCylBez(i) & "-...	" & "(" & sCylBezLang(i) & ")")
                Else
                    .Items.Add(sCylHerst(i) & " - " & sCylBez(i) & "-..." & sCylBez2(i) & "	(" & sCylBezLang(i) & ")")
                End If
            Next
            ' Sorting reorders the items, so list positions no longer equal the 1-based array
            ' indices and the current type has to be found again by its text below.
            .Sorted = True
            ' iCylType_Index must already lie within 1 to iCylType_Count, since it indexes the
            ' arrays directly.
            If sCylBez2(iCylType_Index) = "-" Then
                sTxt1 = sCylHerst(iCylType_Index) & " - " & sCylBez(iCylType_Index) & "-...	" & "(" & sCylBezLang(iCylType_Index) & ")"
            Else
                sTxt1 = sCylHerst(iCylType_Index) & " - " & sCylBez(iCylType_Index) & "-..." & sCylBez2(iCylType_Index) & "	(" & sCylBezLang(iCylType_Index) & ")"
            End If
            For i = 0 To .Items.Count - 1
                sTxt2 = .Items.Item(i).ToString
                ' With duplicate texts the last match wins.
                If sTxt2 = sTxt1 Then
                    j = i
                End If
            Next
            ' Clear reset the selection to -1, so this assignment raises SelectedIndexChanged and
            ' runs the choice handler; it needs at least one item in the list.
            .SelectedIndex = j
            .Refresh()
        End With
    End Sub

    Private Sub ComboBox_Input_Choice_SelectedIndexChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Input_Choice.SelectedIndexChanged
        '--- Am Zylinderliste manuell ändern ---
        Dim i, j As Integer
        Dim sTxt1, sTxt2 As String
        '--- Combo Box ---
        sTxt1 = ""
        With ComboBox_Input_Choice
            i = .SelectedIndex
            sTxt2 = .Items.Item(i).ToString
            ' Rebuilds each type's display text and compares it with the selected item to turn the
            ' sorted list position back into an array index; if nothing matches, iCylType_Index
            ' keeps its old value, and on duplicates the last one wins.
            For j = 1 To iCylType_Count
                If sCylBez2(j) = "-" Then
                    sTxt1 = sCylHerst(j) & " - " & sCylBez(j) & "-...	" & "(" & sCylBezLang(j) & ")"
                Else
                    sTxt1 = sCylHerst(j) & " - " & sCylBez(j) & "-..." & sCylBez2(j) & "	(" & sCylBezLang(j) & ")"
                End If
                If sTxt1 = sTxt2 Then
                    iCylType_Index = j
                End If
            Next
            ' The label shows the short form, without the long name in brackets.
            If sCylBez2(iCylType_Index) = "-" Then
                Label_InputDB_Choice.Text = sCylHerst(iCylType_Index) & " - " & sCylBez(iCylType_Index) & "-..."
            Else
                Label_InputDB_Choice.Text = sCylHerst(iCylType_Index) & " - " & sCylBez(iCylType_Index) & "-..." & sCylBez2(iCylType_Index)
            End If
        End With
        '--- Werteübergabe ---
        sCylEdit_KTypRdFl = iCylTyp_RdFl(iCylType_Index).ToString
        sCylEdit_KS = iCylTyp_KS(iCylType_Index).ToString
        sCylEdit_wirkend = iCylTyp_wirkend(iCylType_Index).ToString
        sCylEdit_KS_li = iCylTyp_KS_li(iCylType_Index).ToString
        sCylEdit_KS_re = iCylTyp_KS_re(iCylType_Index).ToString
        '--- Links/Rechts Kolbenstange auf gleich prüfen ---
        If iCylTyp_KS_li(iCylType_Index) = iCylTyp_KS_re(iCylType_Index) Then
            iCylEdit_LiRe_gleich = 1
        Else
            iCylEdit_LiRe_gleich = 0
        End If
        '--- Radio Button KTyp ---
        Select Case iCylTyp_RdFl(iCylType_Index)
            ' Codes 3 and 4 share the Rd button with code 1, and every code other than 1 to 4
            ' selects the Schwenk button.
            Case 1, 3, 4
                RadioButton_KTyp_Rd.Checked = True
                RadioButton_KTyp_Fl.Checked = False
                RadioButton_KTyp_Schwenk.Checked = False
            Case 2
                RadioButton_KTyp_Rd.Checked = False
                RadioButton_KTyp_Fl.Checked = True
                RadioButton_KTyp_Schwenk.Checked = False
            Case Else
                RadioButton_KTyp_Rd.Checked = False
                RadioButton_KTyp_Fl.Checked = False
                RadioButton_KTyp_Schwenk.Checked = True
        End Select
        '--- Radio Button KS ---
        Select Case iCylTyp_KS(iCylType_Index)
            Case 1, 3
                Panel_Input_KS.Visible = True
                RadioButton_KS_E.Checked = True
                RadioButton_KS_B.Checked = False
                Panel_Input_wirk.Visible = True
                Panel_Input_KS_RQ.Visible = True
            Case 2, 4
                Panel_Input_KS.Visible = True
                RadioButton_KS_E.Checked = False
                RadioButton_KS_B.Checked = True
                Panel_Input_wirk.Visible = True
                Panel_Input_KS_RQ.Visible = True
            ' For codes outside 1 to 4 the KS radio buttons keep their previous state; only the
            ' three panels are hidden.
            Case Else
                Panel_Input_KS.Visible = False
                Panel_Input_wirk.Visible = False
                Panel_Input_KS_RQ.Visible = False
        End Select
        '--- Radio Button Wirkend ---
        Select Case iCylTyp_wirkend(iCylType_Index)
            Case 1
                RadioButton_wirk_E.Checked = True
                RadioButton_wirk_D.Checked = False
                RadioButton_wirk_EZ.Checked = False
            Case 3
                RadioButton_wirk_E.Checked = False
                RadioButton_wirk_D.Checked = False
                RadioButton_wirk_EZ.Checked = True
            ' Any code other than 1 or 3 selects D.
            Case Else
                RadioButton_wirk_E.Checked = False
                RadioButton_wirk_D.Checked = True
                RadioButton_wirk_EZ.Checked = False
        End Select
        '--- Radio Button KS_re ---
        Select Case iCylTyp_KS_re(iCylType_Index)
            Case 1
                RadioButton_KS_R.Checked = True
                RadioButton_KS_Q.Checked = False
                RadioButton_KS_Hex.Checked = False
                RadioButton_KS_Rechteck.Checked = False
            Case 2
                RadioButton_KS_R.Checked = False
                RadioButton_KS_Q.Checked = True
                RadioButton_KS_Hex.Checked = False
                RadioButton_KS_Rechteck.Checked = False
            Case 3
                RadioButton_KS_R.Checked = False
                RadioButton_KS_Q.Checked = False
                RadioButton_KS_Hex.Checked = True
                RadioButton_KS_Rechteck.Checked = False
            Case 4
                RadioButton_KS_R.Checked = False
                RadioButton_KS_Q.Checked = False
                RadioButton_KS_Hex.Checked = False
                RadioButton_KS_Rechteck.Checked = True
        End Select
        '--- Checkbox Kolbenstange gleich ---
        Select Case iCylEdit_LiRe_gleich
            Case 1
                CheckBoxKS_gleich.Checked = True
            Case Else
                CheckBoxKS_gleich.Checked = False
        End Select
        '--- Kolben Liste ---
        Call GFX_Manager()
        ' Once bCylEdit_Initiated is True a new type choice drops the preset value, so
        ' Fill_Combo_Kolben falls back to the first entry unless an entry reads as 0.
        If bCylEdit_Initiated = True Then
            dCylKolben_Index = 0
        End If
        Call Fill_Combo_Kolben()
    End Sub

    Private Sub Fill_Combo_Kolben()
        '--- füllt die DropDown Box mit allen vorhandenen Kolben ---
        Dim i, j As Integer
        j = 0
        With ComboBox_Input_Kolben
            .Items.Clear()
            ' Field 1 of each sub-entry is its list text; every handled code adds the same field,
            ' and a code outside 1 to 5 adds nothing for that row.
            For i = 1 To iCylBG_Anz(iCylType_Index)
                Select Case iCylTyp_RdFl(iCylType_Index)
                    Case 1
                        .Items.Add(sCylTypeField(iCylType_Index, i, 1))
                    Case 2
                        .Items.Add(sCylTypeField(iCylType_Index, i, 1))
                    Case 3                          'Schwenantrieb
                        .Items.Add(sCylTypeField(iCylType_Index, i, 1))
                    Case 4                          'Drehantrieb
                        .Items.Add(sCylTypeField(iCylType_Index, i, 1))
                    Case 5
                        .Items.Add(sCylTypeField(iCylType_Index, i, 1))
                End Select
                ' Val reads only a period as a decimal point, hence the comma swap: "12,5" becomes
                ' 12.5 and matches a dCylKolben_Index of 12.5; with several matches the last one
                ' wins.
                If Val(Replace(sCylTypeField(iCylType_Index, i, 1), ",", ".")) = dCylKolben_Index Then
                    j = i - 1
                End If
            Next
            ' Selecting raises the sub-entry handler; iCylKolben_Index is kept 1-based to match
            ' the array, for example list position 0 gives index 1.
            .SelectedIndex = j
            iCylKolben_Index = j + 1
            .Refresh()
        End With
    End Sub

    Private Sub ComboBox_Input_Kolben_SelectedIndexChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Input_Kolben.SelectedIndexChanged
        Dim m, i As Integer
        Dim sTxt As String
        With ComboBox_Input_Kolben
            ' Cuts the leading number out of the item text: m becomes the position of the last "/"
            ' or "x" at index 1 or later, and the text before it is read with Val.
            sTxt = CType(.SelectedItem, String)
            sTxt = Replace(sTxt, ",", ".")
            m = sTxt.Length
            ' For "32x20" the x sits at position 2, so "32" remains and dCylKolben_Index becomes
            ' 32; for "12/3x4" the last match is the x at 4, "12/3" remains and Val stops at the
            ' slash, giving 12. Position 0 is skipped, so a leading "x" or "/" is not a cut point.
            For i = 1 To sTxt.Length - 1
                If sTxt(i) = "/" Or sTxt(i) = "x" Then
                    m = i
                End If
            Next
            sTxt = sTxt.Substring(0, m)
            sTxt = Trim(sTxt)
            dCylKolben_Index = Val(sTxt)
            ' The list keeps the array order, so list position plus 1 is the sub-entry's array
            ' index.
            iCylKolben_Index = .SelectedIndex + 1
            Select Case iCylTyp_RdFl(iCylType_Index)
                Case 1
                    Label_InputDB_Kolben.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 1)
                Case 2
                    Label_InputDB_Kolben.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 1)
                Case Else                   'Schwenkantrieb Drehantreib Flachkolben
                    Label_InputDB_Kolben.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 1)
            End Select
            ' Fields 2 and 3 go to the two text boxes, fields 4 to 7 to the left and right pairs,
            ' field 13 to the FFeder controls and field 8 to the info label.
            TextBox_Input_Kolben.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 2)
            TextBox_Input_Kolben2.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 3)
            ' If the second value of the left pair (field 5) reads as zero or is empty, the label
            ' shows only field 4, cut to 12 characters; otherwise it shows "field4 x field5".
            ' Fields 6 and 7 are shown for the right side the same way.
            If Val(sCylTypeField(iCylType_Index, .SelectedIndex + 1, 5)) = 0 Then
                Label_InputDB_Kolbenstange_Links.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 4)
                If sCylTypeField(iCylType_Index, .SelectedIndex + 1, 4).Length > 12 Then
                    Label_InputDB_Kolbenstange_Links.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 4).Substring(0, 12)
                End If
            Else
                Label_InputDB_Kolbenstange_Links.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 4) &
                                                        " x " & sCylTypeField(iCylType_Index, .SelectedIndex + 1, 5)
            End If
            If Val(sCylTypeField(iCylType_Index, .SelectedIndex + 1, 7)) = 0 Then
                Label_InputDB_Kolbenstange_Rechts.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 6)
                If sCylTypeField(iCylType_Index, .SelectedIndex + 1, 6).Length > 12 Then
                    Label_InputDB_Kolbenstange_Rechts.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 6).Substring(0, 12)
                End If
            Else
                Label_InputDB_Kolbenstange_Rechts.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 6) &
                                                            " x " & sCylTypeField(iCylType_Index, .SelectedIndex + 1, 7)
            End If
            TextBox_Input_KS1_Links.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 4)
            TextBox_Input_KS2_Links.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 5)
            TextBox_Input_KS1_Rechts.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 6)
            TextBox_Input_KS2_Rechts.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 7)
            Label_InputDB_FFeder.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 13)
            TextBox_Input_FFeder.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 13)
            Label_Info_AnschlussG.Text = sCylTypeField(iCylType_Index, .SelectedIndex + 1, 8)
        End With
        ' Runs after all fields are filled, so SB_Manager and then Berechnung see the new
        ' sub-entry's values.
        Call SB_Manager()
        Call Berechnung()
    End Sub

    Private Sub RadioButton_KTyp_Rd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_KTyp_Rd.CheckedChanged
        If RadioButton_KTyp_Rd.Checked = True Then
            sCylEdit_KTypRdFl = "1"
            '--- Label Titel und Bezeichnung ---
            Label_Input_Kolben.Text = sLX_Cyl_Header_Label(11)
            ' Only when iCylShowMode is 0 are the dependent codes reset to defaults: KS 1, wirkend
            ' 2, left 0, right 1.
            If iCylShowMode = 0 Then
                sCylEdit_KS = "1"
                sCylEdit_wirkend = "2"
                sCylEdit_KS_li = "0"
                sCylEdit_KS_re = "1"
                Call GFX_Manager()
            End If
        End If
    End Sub

    Private Sub RadioButton_KTyp_Fl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_KTyp_Fl.CheckedChanged
        If RadioButton_KTyp_Fl.Checked = True Then
            sCylEdit_KTypRdFl = "2"
            '--- Label Titel und Bezeichnung ---
            Label_Input_Kolben.Text = sLX_Cyl_Header_Label(26)
            ' An empty or zero second value is filled with the first, so the Fl type starts with
            ' equal values.
            If Val(TextBox_Input_Kolben2.Text) = 0.0 Then
                TextBox_Input_Kolben2.Text = TextBox_Input_Kolben.Text
            End If
            If iCylShowMode = 0 Then
                sCylEdit_KS = "1"
                sCylEdit_wirkend = "2"
                sCylEdit_KS_li = "0"
                sCylEdit_KS_re = "1"
                Call GFX_Manager()
            End If
        End If
    End Sub

    Private Sub RadioButton_KTyp_Schwenk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_KTyp_Schwenk.CheckedChanged
        If RadioButton_KTyp_Schwenk.Checked = True Then
            ' This handler writes code "5", whereas the choice handler checks this button for
            ' every code outside 1 to 4.
            sCylEdit_KTypRdFl = "5"
            If iCylShowMode = 0 Then
                Call GFX_Manager()
            End If
        End If
    End Sub

    Private Sub RadioButton_wirk_E_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_wirk_E.CheckedChanged
        If RadioButton_wirk_E.Checked = True Then
            sCylEdit_wirkend = "1"
            If iCylShowMode = 0 Then
                ' Checking KS_E runs its handler, which enables the E and EZ buttons again and
                ' sets sCylEdit_KS to "1".
                RadioButton_KS_E.Checked = True
                Call GFX_Manager()
            End If
        End If
    End Sub

    Private Sub RadioButton_wirk_D_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_wirk_D.CheckedChanged
        If RadioButton_wirk_D.Checked = True Then
            sCylEdit_wirkend = "2"
            If iCylShowMode = 0 Then
                Call GFX_Manager()
            End If
        End If
    End Sub

    Private Sub RadioButton_wirk_EZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_wirk_EZ.CheckedChanged
        If RadioButton_wirk_EZ.Checked = True Then
            sCylEdit_wirkend = "3"
            If iCylShowMode = 0 Then
                ' Same as for E: EZ forces KS_E, which clears and disables the "equal" checkbox.
                RadioButton_KS_E.Checked = True
                Call GFX_Manager()
            End If
        End If
    End Sub

    Private Sub RadioButton_KS_E_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_KS_E.CheckedChanged
        If RadioButton_KS_E.Checked = True Then
            sCylEdit_KS = "1"
            ' With KS_E the left panel is hidden and the "equal" checkbox is cleared and disabled,
            ' while the wirk buttons E and EZ become selectable again.
            CheckBoxKS_gleich.Checked = False
            CheckBoxKS_gleich.Enabled = False
            Panel_Input_Kolbenstange_Links.Visible = False
            RadioButton_wirk_E.Enabled = True
            RadioButton_wirk_EZ.Enabled = True
            RadioButton_KS_R.Text = sLX_Cyl_Header_Label(20)
            RadioButton_KS_Q.Text = sLX_Cyl_Header_Label(21)
            RadioButton_KS_Hex.Text = sLX_Cyl_Header_Label(29)
            RadioButton_KS_Rechteck.Text = sLX_Cyl_Header_Label(30)
            ' sCylEdit_KS_li is reset before GFX_Manager runs, so the call sees the left code as
            ' "0".
            If iCylShowMode = 0 Then
                sCylEdit_KS_li = "0"
            End If
            If iCylShowMode = 0 Then
                Call GFX_Manager()
            End If
        End If
    End Sub

    Private Sub RadioButton_KS_B_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_KS_B.CheckedChanged
        If RadioButton_KS_B.Checked = True Then
            sCylEdit_KS = "2"
            ' The "equal" checkbox becomes selectable only when iCylShowMode is 0.
            If iCylShowMode = 0 Then
                CheckBoxKS_gleich.Enabled = True
            End If
            Panel_Input_Kolbenstange_Links.Visible = True
            ' An empty or zero left value is taken from the right side, so both sides start the
            ' same.
            If Val(TextBox_Input_KS1_Links.Text) = 0.0 Then
                TextBox_Input_KS1_Links.Text = TextBox_Input_KS1_Rechts.Text
            End If
            ' KS_B forces wirk_D and disables E and EZ; only KS_E enables them again.
            RadioButton_wirk_D.Checked = True
            RadioButton_wirk_E.Enabled = False
            RadioButton_wirk_EZ.Enabled = False
            If iCylShowMode = 0 Then
                sCylEdit_KS_li = "1"
                CheckBoxKS_gleich.Checked = False
            End If
            If iCylShowMode = 0 Then
                Call GFX_Manager()
            End If
        End If
    End Sub

    Private Sub RadioButton_KS_R_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_KS_R.CheckedChanged
        If RadioButton_KS_R.Checked = True Then
            ' The codes 1 to 4 written by these four handlers are the same values the choice
            ' handler reads from iCylTyp_KS_re to pick the button.
            sCylEdit_KS_re = "1"
            If iCylShowMode = 0 Then
                Call GFX_Manager()
            End If
        End If
    End Sub

    Private Sub RadioButton_KS_Q_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_KS_Q.CheckedChanged
        If RadioButton_KS_Q.Checked = True Then
            sCylEdit_KS_re = "2"
            If iCylShowMode = 0 Then
                Call GFX_Manager()
            End If
        End If
    End Sub

    Private Sub RadioButton_KS_Hex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_KS_Hex.CheckedChanged
        If RadioButton_KS_Hex.Checked = True Then
            sCylEdit_KS_re = "3"
            If iCylShowMode = 0 Then
                Call GFX_Manager()
            End If
        End If
    End Sub

    Private Sub RadioButton_KS_Rechteck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_KS_Rechteck.CheckedChanged
        If RadioButton_KS_Rechteck.Checked = True Then
            sCylEdit_KS_re = "4"
            If iCylShowMode = 0 Then
                Call GFX_Manager()
            End If
        End If
    End Sub

End Class
