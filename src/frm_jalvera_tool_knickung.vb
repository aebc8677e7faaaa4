''' <summary>
''' Computes, from a force, a stroke, an elastic modulus and a dimensionless input S, a buckling
''' length, a required second moment of area and a required section size for a round, square or
''' hexagonal section. On load it fills the four inputs from shared variables and takes the stroke
''' and section shape from the current database row or from the cylinder editor, depending on
''' iToolStart. It then ticks the matching radio button, and that change runs Language_Set_Dynamic
''' and Berechnung. Berechnung reads the text boxes back into the shared variables and writes the
''' three results. bTool_Knickung_Initiated stays False during loading, so calculations triggered
''' then show no error boxes. KeyPress and Leave handlers keep each input a plain non-negative
''' decimal with "." as separator, which is the form Val parses.
''' </summary>
Public Class frm_jalvera_tool_knickung

    Private Sub frm_jalvera_tool_knickung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared first because ticking a radio button below fires its CheckedChanged handler and
        ' starts a calculation; while False, Berechnung stays silent on invalid input.
        bTool_Knickung_Initiated = False
        Language_Set()
        ' Only zero values are replaced by defaults, so non-zero values already held in these
        ' shared variables are shown again unchanged.
        If dTool_Knickung_FK = 0 Then
            dTool_Knickung_FK = 1000
            TextBox_Input1.Text = "1000"
        End If
        If dTool_Knickung_Hub = 0 Then
            dTool_Knickung_Hub = 1000
            TextBox_Input2.Text = "1000"
        End If
        If dTool_Knickung_EModul = 0 Then
            dTool_Knickung_EModul = 210000
            TextBox_Input3.Text = "210000"
        End If
        If dTool_Knickung_S = 0 Then
            dTool_Knickung_S = 5
            TextBox_Input4.Text = "5"
        End If

        ' A value of 0 takes the stroke and shape from row iDB_Index of sJALVERA, and only when
        ' the database has rows; 1 takes them from the cylinder editor values; any other value
        ' keeps the previous stroke and shape.
        Select Case iToolStart
            Case 0
                If iDB_Count > 0 Then
                    ' Column 11 may store a decimal comma; Val only accepts ".", so "125,5" must
                    ' become "125.5" or it would be read as 125.
                    dTool_Knickung_Hub = Val(Replace(sJALVERA(iDB_Index, 11), ",", "."))
                    ' The fifth character of column 14 selects the shape, so that field needs at
                    ' least five characters. Codes 1 and 4 map to round, 2 to square, and anything
                    ' else to hexagon.
                    Select Case sJALVERA(iDB_Index, 14).Chars(4)
                        Case "1"c, "4"c
                            iTool_Knickung_KS_RQ = 1
                        Case "2"c
                            iTool_Knickung_KS_RQ = 2
                        Case Else
                            iTool_Knickung_KS_RQ = 3
                    End Select
                End If
            Case 1
                dTool_Knickung_Hub = dHub
                Select Case sCylEdit_KS_re
                    Case "1", "4"
                        iTool_Knickung_KS_RQ = 1
                    Case "2"
                        iTool_Knickung_KS_RQ = 2
                    Case Else
                        iTool_Knickung_KS_RQ = 3
                End Select

        End Select


        ' The text boxes are rewritten from the variables with "." as separator, whatever the
        ' current culture prints, so that Berechnung's Val calls read them back correctly.
        TextBox_Input1.Text = Replace(dTool_Knickung_FK.ToString, ",", ".")
        TextBox_Input2.Text = Replace(dTool_Knickung_Hub.ToString, ",", ".")
        TextBox_Input3.Text = Replace(dTool_Knickung_EModul.ToString, ",", ".")
        TextBox_Input4.Text = Replace(dTool_Knickung_S.ToString, ",", ".")
        TextBox_Input1.Focus()

        ' Setting Checked to True fires CheckedChanged, which stores the same shape code again and
        ' runs Language_Set_Dynamic and Berechnung with the flag still False.
        Select Case iTool_Knickung_KS_RQ
            Case 1
                RadioButton_KS_R.Checked = True
                RadioButton_KS_Q.Checked = False
                RadioButton_KS_Hex.Checked = False
            Case 2
                RadioButton_KS_R.Checked = False
                RadioButton_KS_Q.Checked = True
                RadioButton_KS_Hex.Checked = False
            Case Else
                RadioButton_KS_R.Checked = False
                RadioButton_KS_Q.Checked = False
                RadioButton_KS_Hex.Checked = True
        End Select


        ' From here on, a zero stroke, modulus or S entered by the user brings up an error box and
        ' focuses the offending field.
        bTool_Knickung_Initiated = True

        ' Called explicitly so that the result label and results are also set when no radio
        ' handler ran, for example if the chosen button was already checked.
        Language_Set_Dynamic()
    End Sub


#Region "Info Buttons"
    Private Sub btn_Info_Fr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Info_Fr.Click
        ' Message 85 provides the title in slot 1 and eight body lines in slots 2 to 9, which are
        ' joined with line breaks.
        MsgBox( _
                sLX_MSG(85, 2) & ControlChars.CrLf & _
                sLX_MSG(85, 3) & ControlChars.CrLf & _
                sLX_MSG(85, 4) & ControlChars.CrLf & _
                sLX_MSG(85, 5) & ControlChars.CrLf & _
                sLX_MSG(85, 6) & ControlChars.CrLf & _
                sLX_MSG(85, 7) & ControlChars.CrLf & _
                sLX_MSG(85, 8) & ControlChars.CrLf & _
                sLX_MSG(85, 9), _
                MsgBoxStyle.Information, _
                sLX_MSG(85, 1))
    End Sub
#End Region

#Region "Buttons"
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub
    Private Sub btn_Calc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Calc.Click
        Call Berechnung()
    End Sub
#End Region

    Private Sub Berechnung()
        ' Val stops at the first character it cannot parse and gives 0 for empty text, so an empty
        ' box counts as zero here.
        dTool_Knickung_FK = Val(TextBox_Input1.Text)
        dTool_Knickung_Hub = Val(TextBox_Input2.Text)
        dTool_Knickung_EModul = Val(TextBox_Input3.Text)
        dTool_Knickung_S = Val(TextBox_Input4.Text)

        ' The checks run in order stroke, modulus, S, and only the first zero is reported. A zero
        ' force is allowed and simply gives zero results.
        Dim iErr As Integer = 0
        If dTool_Knickung_Hub = 0 Then
            iErr = 1
        ElseIf dTool_Knickung_EModul = 0 Then
            iErr = 2
        ElseIf dTool_Knickung_S = 0 Then
            iErr = 3
        End If

        If iErr = 0 Then
            ' Rechnung
            dTool_Knickung_lKnick = 2 * dTool_Knickung_Hub

            ' I = F·l²·S/(π²·E). With N, mm and N/mm² this comes out in mm⁴, and the division by
            ' 10000 gives cm⁴ to match the label. With the defaults 1000, 1000, 210000 and 5:
            ' 1000·2000²·5 = 2e10, divided by π² and by 210000 gives about 9650 mm⁴, which is
            ' about 0.965 cm⁴.
            dTool_Knickung_Ierf = (dTool_Knickung_FK * dTool_Knickung_lKnick * dTool_Knickung_lKnick * dTool_Knickung_S) / Math.PI / Math.PI / dTool_Knickung_EModul / 10000

            Select Case iTool_Knickung_KS_RQ
                Case 1
                    dTool_Knickung_dKSerf = ((dTool_Knickung_Ierf * 64) / Math.PI) ^ (1 / 4) * 10
                Case 2
                    dTool_Knickung_dKSerf = (dTool_Knickung_Ierf * 12) ^ (1 / 4) * 10
                Case Else
                    dTool_Knickung_dKSerf = (dTool_Knickung_Ierf * (12 * 12) / 5 / Math.Sqrt(3)) ^ (1 / 4) * 10
            End Select


            'Ergebnisse auf Formular schreiben
            RLabel_Result1.Text = Math.Round(dTool_Knickung_lKnick, 3).ToString
            ' The results are rounded to three decimals; ToString uses the current culture, unlike
            ' the inputs.
            RLabel_Result2.Text = Math.Round(dTool_Knickung_Ierf, 3).ToString
            RLabel_Result3.Text = Math.Round(dTool_Knickung_dKSerf, 3).ToString


        Else
            ' Errors found while the form is still loading are ignored, and the previous result
            ' texts stay in place.
            If bTool_Knickung_Initiated = True Then
                Select Case iErr
                    Case 1
                        TextBox_Input2.Focus()
                        TextBox_Input2.SelectAll()
                        MsgBox(sLX_MSG(74, 2), MsgBoxStyle.Critical, sLX_MSG(74, 1))
                    Case 2
                        TextBox_Input3.Focus()
                        TextBox_Input3.SelectAll()
                        MsgBox(sLX_MSG(83, 2), MsgBoxStyle.Critical, sLX_MSG(83, 1))
                    Case 3
                        TextBox_Input4.Focus()
                        TextBox_Input4.SelectAll()
                        MsgBox(sLX_MSG(84, 2), MsgBoxStyle.Critical, sLX_MSG(84, 1))
                End Select
            End If
        End If


    End Sub

#Region "Sprache"
    ''' <summary>
    ''' Fills the fixed captions from the language tables. The caption for the third result is left
    ''' to Language_Set_Dynamic because it depends on the chosen shape. Unit labels are fixed
    ''' strings and are not translated.
    ''' </summary>
    Private Sub Language_Set()
        ' Language Settings des Formulars einfügen

        Me.Text = sLX_General(1)

        lbl_Head.Text = sLX_Tool_Knickung(1)

        Label_Head_Input.Text = sLX_Tool_Knickung(2)
        Label_Input1.Text = sLX_Tool_Knickung(4)
        Label_Input_Unit1.Text = "N"
        Label_Input2.Text = sLX_Tool_Knickung(5)
        Label_Input_Unit2.Text = "mm"
        Label_Input3.Text = sLX_Tool_Knickung(6)
        Label_Input_Unit3.Text = "N/mm²"
        Label_Input4.Text = sLX_Tool_Knickung(7)
        Label_Input_Unit4.Text = " "
        RadioButton_KS_R.Text = sLX_Tool_Knickung(9)
        RadioButton_KS_Q.Text = sLX_Tool_Knickung(10)
        RadioButton_KS_Hex.Text = sLX_Tool_Knickung(11)


        Label_Head_Results.Text = sLX_Tool_Knickung(3)
        Label_Result1.Text = sLX_Tool_Knickung(12)
        Label_Unit1.Text = "mm"
        Label_Result2.Text = sLX_Tool_Knickung(13)
        Label_Unit2.Text = "cm^4"
        Label_Unit3.Text = "mm"


        ' Language Settings der Buttons
        btn_Cancel.Text = sLX_Cyl_Buttons(1)
        btn_Calc.Text = sLX_Cyl_Buttons(3)

        ' Language Settings der ToolTips
        ToolTip_Info.SetToolTip(btn_Info_Fr, sLX_Tool_Knickung(8))

    End Sub

    ''' <summary>
    ''' Updates the third result's caption for the current shape code and recalculates. The radio
    ''' handlers use it, so switching the shape refreshes the results at once.
    ''' </summary>
    Private Sub Language_Set_Dynamic()

        Select Case iTool_Knickung_KS_RQ
            Case 1
                Label_Result3.Text = sLX_Tool_Knickung(14)
            Case 2
                Label_Result3.Text = sLX_Tool_Knickung(15)
            Case Else
                Label_Result3.Text = sLX_Tool_Knickung(16)
        End Select

        Call Berechnung()
    End Sub
#End Region

#Region "TextBox Input Validation"

    ''' <summary>
    ''' Lets through only digits, backspace and a single decimal point. A typed comma or period is
    ''' always appended as "." at the end of the text, wherever the caret is, and an empty box gets
    ''' "0.". Minus signs and letters are swallowed, so negative values cannot be typed.
    ''' </summary>
    Private Sub TextBox_Input1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Input1.KeyPress
        Dim tb As TextBox
        tb = TextBox_Input1

        Select Case Asc(e.KeyChar)
            Case 44, 46 ' "," or "."
                Dim sText As String
                sText = tb.Text
                If sText.IndexOf(".") > -1 Then
                    e.Handled = True
                    Exit Sub
                Else
                    If sText.Length = 0 Then
                        tb.AppendText( _
                        "0" & ".")
                        e.Handled = True
                    Else
                        tb.AppendText(".")
                        e.Handled = True
                    End If
                End If
            Case 48 ' "0"
                Dim sText As String
                sText = tb.Text
                ' Blocks a second leading zero when the text is exactly "0"; "0.", "10" and the
                ' like still accept zeros.
                If (sText.IndexOf("0") = 0 And sText.Length = 1) Then
                    e.Handled = True
                    Exit Sub
                End If
            Case 49 To 57 ' "1" to "9"

            ' Keys.Back equals 8, the character code of backspace, so deleting stays possible.
            Case Keys.Back
                ' do nothing
            Case Else
                e.Handled = True
        End Select
        tb = Nothing
    End Sub

    ''' <summary>
    ''' Normalises the text when focus leaves. Empty or zero becomes "0", ".5" becomes "0.5" and
    ''' "12." becomes "12". Parsing to Decimal and printing again then strips leading zeros, so
    ''' "007" becomes "7". Commas that ToString may produce are turned back into "." for Val.
    ''' </summary>
    Private Sub TextBox_Input1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Input1.Leave
        Dim tb1 As TextBox
        Dim value As Decimal
        tb1 = TextBox_Input1
        If Len(tb1.Text) = 0 Or Val(tb1.Text) = 0 Then
            tb1.Text = "0"
        ElseIf Mid$(tb1.Text, 1, 1) = "." Then
            tb1.Text = "0" & tb1.Text
        ElseIf Len(tb1.Text) > 1 Then
            If Mid$(tb1.Text, Len(tb1.Text), 1) = "." Then tb1.Text = Mid$(tb1.Text, 1, Len(tb1.Text) - 1)
        End If
        value = Val(Replace(tb1.Text, ",", "."))
        tb1.Text = Replace(value.ToString, ",", ".")
        tb1 = Nothing
    End Sub

    ''' <summary>
    ''' Same filtering as TextBox_Input1_KeyPress, applied to the stroke box.
    ''' </summary>
    Private Sub TextBox_Input2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Input2.KeyPress
        Dim tb As TextBox
        tb = TextBox_Input2

        Select Case Asc(e.KeyChar)
            Case 44, 46 ' "," or "."
                Dim sText As String
                sText = tb.Text
                If sText.IndexOf(".") > -1 Then
                    e.Handled = True
                    Exit Sub
                Else
                    If sText.Length = 0 Then
                        tb.AppendText( _
                        "0" & ".")
                        e.Handled = True
                    Else
                        tb.AppendText(".")
                        e.Handled = True
                    End If
                End If
            Case 48 ' "0"
                Dim sText As String
                sText = tb.Text
                If (sText.IndexOf("0") = 0 And sText.Length = 1) Then
                    e.Handled = True
                    Exit Sub
                End If
            Case 49 To 57 ' "1" to "9"

            Case Keys.Back
                ' do nothing
            Case Else
                e.Handled = True
        End Select
        tb = Nothing
    End Sub

    ''' <summary>
    ''' Same normalisation as TextBox_Input1_Leave, applied to the stroke box.
    ''' </summary>
    Private Sub TextBox_Input2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Input2.Leave
        Dim tb1 As TextBox
        Dim value As Decimal
        tb1 = TextBox_Input2
        If Len(tb1.Text) = 0 Or Val(tb1.Text) = 0 Then
            tb1.Text = "0"
        ElseIf Mid$(tb1.Text, 1, 1) = "." Then
            tb1.Text = "0" & tb1.Text
        ElseIf Len(tb1.Text) > 1 Then
            If Mid$(tb1.Text, Len(tb1.Text), 1) = "." Then tb1.Text = Mid$(tb1.Text, 1, Len(tb1.Text) - 1)
        End If
        value = Val(Replace(tb1.Text, ",", "."))
        tb1.Text = Replace(value.ToString, ",", ".")
        tb1 = Nothing
    End Sub

    ''' <summary>
    ''' Same filtering as TextBox_Input1_KeyPress, applied to the modulus box.
    ''' </summary>
    Private Sub TextBox_Input3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Input3.KeyPress
        Dim tb As TextBox
        tb = TextBox_Input3

        Select Case Asc(e.KeyChar)
            Case 44, 46 ' "," or "."
                Dim sText As String
                sText = tb.Text
                If sText.IndexOf(".") > -1 Then
                    e.Handled = True
                    Exit Sub
                Else
                    If sText.Length = 0 Then
                        tb.AppendText( _
                        "0" & ".")
                        e.Handled = True
                    Else
                        tb.AppendText(".")
                        e.Handled = True
                    End If
                End If
            Case 48 ' "0"
                Dim sText As String
                sText = tb.Text
                If (sText.IndexOf("0") = 0 And sText.Length = 1) Then
                    e.Handled = True
                    Exit Sub
                End If
            Case 49 To 57 ' "1" to "9"

            Case Keys.Back
                ' do nothing
            Case Else
                e.Handled = True
        End Select
        tb = Nothing
    End Sub

    ''' <summary>
    ''' Same normalisation as TextBox_Input1_Leave, applied to the modulus box.
    ''' </summary>
    Private Sub TextBox_Input3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Input3.Leave
        Dim tb1 As TextBox
        Dim value As Decimal
        tb1 = TextBox_Input3
        If Len(tb1.Text) = 0 Or Val(tb1.Text) = 0 Then
            tb1.Text = "0"
        ElseIf Mid$(tb1.Text, 1, 1) = "." Then
            tb1.Text = "0" & tb1.Text
        ElseIf Len(tb1.Text) > 1 Then
            If Mid$(tb1.Text, Len(tb1.Text), 1) = "." Then tb1.Text = Mid$(tb1.Text, 1, Len(tb1.Text) - 1)
        End If
        value = Val(Replace(tb1.Text, ",", "."))
        tb1.Text = Replace(value.ToString, ",", ".")
        tb1 = Nothing
    End Sub

    ''' <summary>
    ''' Same filtering as TextBox_Input1_KeyPress, applied to the S box.
    ''' </summary>
    Private Sub TextBox_Input4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Input4.KeyPress
        Dim tb As TextBox
        tb = TextBox_Input4

        Select Case Asc(e.KeyChar)
            Case 44, 46 ' "," or "."
                Dim sText As String
                sText = tb.Text
                If sText.IndexOf(".") > -1 Then
                    e.Handled = True
                    Exit Sub
                Else
                    If sText.Length = 0 Then
                        tb.AppendText( _
                        "0" & ".")
                        e.Handled = True
                    Else
                        tb.AppendText(".")
                        e.Handled = True
                    End If
                End If
            Case 48 ' "0"
                Dim sText As String
                sText = tb.Text
                If (sText.IndexOf("0") = 0 And sText.Length = 1) Then
                    e.Handled = True
                    Exit Sub
                End If
            Case 49 To 57 ' "1" to "9"

            Case Keys.Back
                ' do nothing
            Case Else
                e.Handled = True
        End Select
        tb = Nothing
    End Sub

    ''' <summary>
    ''' Same normalisation as TextBox_Input1_Leave, applied to the S box.
    ''' </summary>
    Private Sub TextBox_Input4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Input4.Leave
        Dim tb1 As TextBox
        Dim value As Decimal
        tb1 = TextBox_Input4
        If Len(tb1.Text) = 0 Or Val(tb1.Text) = 0 Then
            tb1.Text = "0"
        ElseIf Mid$(tb1.Text, 1, 1) = "." Then
            tb1.Text = "0" & tb1.Text
        ElseIf Len(tb1.Text) > 1 Then
            If Mid$(tb1.Text, Len(tb1.Text), 1) = "." Then tb1.Text = Mid$(tb1.Text, 1, Len(tb1.Text) - 1)
        End If
        value = Val(Replace(tb1.Text, ",", "."))
        tb1.Text = Replace(value.ToString, ",", ".")
        tb1 = Nothing
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires on the button being unchecked, so the Checked test makes only the
    ''' newly selected button set the code, which is 1 here.
    ''' </summary>
    Private Sub RadioButton_KS_R_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton_KS_R.CheckedChanged
        If RadioButton_KS_R.Checked = True Then
            iTool_Knickung_KS_RQ = 1
            Call Language_Set_Dynamic()
        End If
    End Sub

    ''' <summary>
    ''' Selecting this button sets shape code 2, which the calculation solves with the a⁴/12
    ''' formula.
    ''' </summary>
    Private Sub RadioButton_KS_Q_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton_KS_Q.CheckedChanged
        If RadioButton_KS_Q.Checked = True Then
            iTool_Knickung_KS_RQ = 2
            Call Language_Set_Dynamic()
        End If
    End Sub

    ''' <summary>
    ''' Selecting this button sets shape code 3, which every Select Case here handles through its
    ''' Case Else branch.
    ''' </summary>
    Private Sub RadioButton_KS_Hex_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton_KS_Hex.CheckedChanged
        If RadioButton_KS_Hex.Checked = True Then
            iTool_Knickung_KS_RQ = 3
            Call Language_Set_Dynamic()
        End If
    End Sub
#End Region


End Class
