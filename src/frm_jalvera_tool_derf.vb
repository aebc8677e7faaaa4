''' <summary>
''' Computes the required piston area and diameter from four inputs: operating pressure in bar, load
''' in N, friction share in percent, and a piston-rod dimension. The rod can be round or square.
''' Load seeds the inputs from defaults, from a database row or from the cylinder edit form,
''' depending on iToolStart, and then sets the rod-shape radio buttons. Language_Set_Dynamic then
''' runs Berechnung, which writes the rounded results to the four result labels. The dTool_Derf_*
''' values are declared outside this class, so they can keep their values after the form closes. The
''' KeyPress and Leave handlers keep each input box in plain dot-decimal form, which Val can read.
''' </summary>
Public Class frm_jalvera_tool_derf
    Private Sub frm_jalvera_tool_derf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' While this flag is False, Berechnung returns silently on invalid input. This matters
        ' because setting the radio buttons below already triggers a calculation through
        ' CheckedChanged.
        bTool_Derf_Initiated = False

        ' Sets the static captions first, so every label is filled before any calculation runs.
        Call Language_Set()

        '*** Defaults ***
        If dTool_Derf_Betriebsdruck = 0 Then
            ' Defaults apply only to values that are still zero. Values kept from an earlier use
            ' of the form survive, and the Select Case below may overwrite them.
            dTool_Derf_Betriebsdruck = 6
            TextBox_Input1.Text = "6"
        End If
        If dTool_Derf_Belastung = 0 Then
            dTool_Derf_Belastung = 1000
            TextBox_Input2.Text = "1000"
        End If
        If dTool_Derf_Fr = 0 Then
            dTool_Derf_Fr = 10
            TextBox_Input3.Text = "10"
        End If
        If dTool_Derf_dKS = 0 Then
            dTool_Derf_dKS = 10
            TextBox_Input4.Text = "10"
        End If


        ' Case 0 takes values from the database row iDB_Index and case 1 from the edit form. Any
        ' other value keeps the defaults or the earlier values.
        Select Case iToolStart
            Case 0
                '**************************************
                'DB Werte
                If iDB_Count > 0 Then
                    ' Commas are replaced because Val only reads a dot as the decimal separator.
                    ' For example, "6,3" would give 6 instead of 6.3. Column 15 supplies the
                    ' pressure and column 9 the rod dimension.
                    dTool_Derf_Betriebsdruck = Val(Replace(sJALVERA(iDB_Index, 15), ",", "."))
                    dTool_Derf_dKS = Val(Replace(sJALVERA(iDB_Index, 9), ",", "."))
                    ' The fifth character (index 4) of column 14 chooses the rod shape: "1" means
                    ' round and anything else means square. The string must have at least five
                    ' characters for Chars(4) to succeed.
                    Select Case sJALVERA(iDB_Index, 14).Chars(4)
                        Case "1"c
                            iTool_Derf_KS_RQ = 1
                        Case Else
                            iTool_Derf_KS_RQ = 2
                    End Select
                End If
            Case 1
                '**************************************
                'Werte aus dem Eingabebildschirm
                dTool_Derf_Betriebsdruck = dDruck_bar
                ' Only pressure, rod size and rod shape come from the edit form. The load and
                ' friction share keep their current values.
                dTool_Derf_dKS = dKolbenStange

                If frm_jalvera_cyledit.RadioButton_KS_R.Checked = True Then
                    iTool_Derf_KS_RQ = 1
                Else
                    iTool_Derf_KS_RQ = 2
                End If
        End Select

        '***********************************************************************
        '*** Eingabewerte On
        '***********************************************************************
        TextBox_Input1.Text = Replace(dTool_Derf_Betriebsdruck.ToString, ",", ".")
        ' ToString follows the current culture and may produce a comma. Replacing it keeps the
        ' boxes in the dot form that the key filter and Val expect.
        TextBox_Input2.Text = Replace(dTool_Derf_Belastung.ToString, ",", ".")
        TextBox_Input3.Text = Replace(dTool_Derf_Fr.ToString, ",", ".")
        TextBox_Input4.Text = Replace(dTool_Derf_dKS.ToString, ",", ".")
        TextBox_Input1.Focus()

        '*** Radiobuttons abfragen ***
        Select Case iTool_Derf_KS_RQ
            ' Changing Checked fires CheckedChanged, which leads to Language_Set_Dynamic and then
            ' Berechnung. This first calculation runs while the error flag is still False.
            Case 1
                RadioButton_KS_R.Checked = True
                RadioButton_KS_Q.Checked = False
            Case Else
                RadioButton_KS_R.Checked = False
                RadioButton_KS_Q.Checked = True
        End Select

        ' From here on, invalid input shows a message box, including in the calculation that
        ' Language_Set_Dynamic starts on the next line.
        bTool_Derf_Initiated = True
        Call Language_Set_Dynamic()

    End Sub

    Private Sub btn_Info_Fr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Info_Fr.Click
        ' Entries 2 to 6 of message row 70 are joined into separate lines, and entry 1 becomes the
        ' title.
        MsgBox(sLX_MSG(70, 2) & ControlChars.NewLine _
                  & sLX_MSG(70, 3) & ControlChars.NewLine _
                  & sLX_MSG(70, 4) & ControlChars.NewLine _
                  & sLX_MSG(70, 5) & ControlChars.NewLine _
                  & sLX_MSG(70, 6), MsgBoxStyle.Information, sLX_MSG(70, 1))
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub


    Private Sub btn_Calc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Calc.Click
        Call Berechnung()
    End Sub


    ''' <summary>
    ''' Reads the four boxes, validates them, and computes the results. Worked example with the
    ''' defaults (6 bar, 1000 N, 10 %, round rod 10 mm): P = 0.6 N/mm²; AKerf = 1000 / 0.6 × 110 /
    ''' 100 = 1833.33 mm²; dKerf1 = √(4 × 1833.33 / π) = 48.31 mm. The rod area of 78.54 gives
    ''' 1911.87 mm², so dKerf2 = 49.34 mm. With a square rod the rod area is 100 mm² and dKerf2 =
    ''' 49.61 mm.
    ''' </summary>
    Private Sub Berechnung()

        ' Stays 0 unless a check below sets it. Only the first problem found is reported.
        Dim iErr As Integer
        Dim dKS_QF As Decimal
        Dim dTool_Derf_ADS As Decimal


        ' Val reads only the leading numeric part of the text. An empty box gives 0.
        dTool_Derf_Betriebsdruck = Val(TextBox_Input1.Text)
        dTool_Derf_Belastung = Val(TextBox_Input2.Text)
        dTool_Derf_Fr = Val(TextBox_Input3.Text)
        dTool_Derf_dKS = Val(TextBox_Input4.Text)

        '*** Errortest ***
        If dTool_Derf_Betriebsdruck = 0 Then
            ' A pressure of zero is rejected because the pressure becomes the divisor in the area
            ' formula. The friction check runs only when the pressure is non-zero. A zero load is
            ' not rejected and simply gives zero results.
            iErr = 1
        Else
            If dTool_Derf_Fr >= 100 Then iErr = 2
        End If

        '*** bei Error ***
        If iErr > 0 Then
            ' When the error comes up during Load, the method exits without a message. The result
            ' labels then keep their previous text.
            If bTool_Derf_Initiated = True Then
                Select Case iErr
                    Case 1
                        TextBox_Input1.Focus()
                        TextBox_Input1.SelectAll()
                        MsgBox(sLX_MSG(71, 2), MsgBoxStyle.Critical, sLX_MSG(71, 1))
                    Case 2
                        TextBox_Input3.Focus()
                        TextBox_Input3.SelectAll()
                        MsgBox(sLX_MSG(72, 2), MsgBoxStyle.Critical, sLX_MSG(72, 1))
                End Select
            End If
            Exit Sub
        End If


        '***********************************************************************
        '*** Berechnung
        '***********************************************************************
        '*** Druckbelastung ***
        dTool_Derf_Druckbelastung = dTool_Derf_Betriebsdruck / 10

        '*** Erf. Kolbenfläche ***
        dTool_Derf_AKerf = (dTool_Derf_Belastung / dTool_Derf_Druckbelastung) * (100 + dTool_Derf_Fr) / 100

        '*** Erf. Kolbendurchmesser ohne dKS ***
        dTool_Derf_dKerf1 = Math.Sqrt((4 * dTool_Derf_AKerf) / Math.PI)

        '*** Erf. Kolbendurchmesser mit dKS ***
        If iTool_Derf_KS_RQ = 1 Then
            '*** Runde Kolbenstange ***
            dKS_QF = (Math.PI / 4) * dTool_Derf_dKS * dTool_Derf_dKS
        Else
            '*** Eckige Kolbenstange ***
            dKS_QF = dTool_Derf_dKS * dTool_Derf_dKS
        End If
        ' The required area is increased by the rod's cross-section: π/4·d² for a round rod and d²
        ' for a square one. The value is a square, so it is never negative, and dKerf2 is never
        ' smaller than dKerf1.
        dTool_Derf_ADS = dTool_Derf_AKerf + dKS_QF

        ' Converts an area back into a circular diameter with d = √(4A/π). For example, 1911.87
        ' mm² gives 49.34 mm.
        dTool_Derf_dKerf2 = Math.Sqrt((4 * dTool_Derf_ADS) / Math.PI)

        '***********************************************************************
        '*** Setzen der Ausgabewerte
        '***********************************************************************
        RLabel_Result1.Text = Math.Round(dTool_Derf_Druckbelastung, 2).ToString
        ' Rounding to two decimals affects only the display. The module-level variables keep full
        ' precision. Unlike the inputs, these labels may show a comma, depending on the culture.
        RLabel_Result2.Text = Math.Round(dTool_Derf_AKerf, 2).ToString
        RLabel_Result3.Text = Math.Round(dTool_Derf_dKerf1, 2).ToString
        RLabel_Result4.Text = Math.Round(dTool_Derf_dKerf2, 2).ToString

    End Sub

    ''' <summary>
    ''' Fills the fixed captions from the language tables. The units are fixed strings. Label_Input4
    ''' is not set here because its caption depends on the rod shape, which Language_Set_Dynamic
    ''' handles.
    ''' </summary>
    Private Sub Language_Set()

        '*** Allgemein ***
        Me.Text = sLX_General(1)

        '*** Headlines ***
        lbl_Head.Text = sLX_Tool_Derf(1)
        '*** Labels ***
        Label_Head_Input.Text = sLX_Tool_Derf(2)        'EINGABEWERTE
        Label_Input1.Text = sLX_Tool_Derf(4)            'Betriebsdruck pB
        Label_Input_Unit1.Text = "bar"
        Label_Input2.Text = sLX_Tool_Derf(5)            'Belastung F
        Label_Input_Unit2.Text = "N"
        Label_Input3.Text = sLX_Tool_Derf(6)            'Anteil Reibungskraft Fr
        Label_Input_Unit3.Text = "%"
        Label_Input_Unit4.Text = "mm"
        'Kolbenstange
        RadioButton_KS_R.Text = sLX_Cyl_Header_Label(20)        'runde Kolbenstange
        RadioButton_KS_Q.Text = sLX_Cyl_Header_Label(21)        'quadratische Kolbenstange


        Label_Head_Results.Text = sLX_Tool_Derf(3)   'ERGEBNISSE
        Label_Result1.Text = sLX_Tool_Derf(8)        'Druckbelastung P
        Label_Unit1.Text = "N/mm²"
        Label_Result2.Text = sLX_Tool_Derf(9)        'Erf. Kolbenfläche AKerf
        Label_Unit2.Text = "mm²"
        Label_Result3.Text = sLX_Tool_Derf(10)       'Erf. Kolbendurchmesser dKerf
        Label_Unit3.Text = "mm"
        Label_Result4.Text = sLX_Tool_Derf(11)       'Erf. Kolbendurchmesser dKerf
        Label_Unit4.Text = "mm"
        '*** Buttons ***
        btn_Cancel.Text = sLX_Cyl_Buttons(1)
        btn_Calc.Text = sLX_Cyl_Buttons(3)

        '*** ToolTips ***
        ToolTip_Info.SetToolTip(btn_Info_Fr, sLX_Cyl_Buttons(4))
    End Sub

    ''' <summary>
    ''' Copies the rod shape from the radio buttons into iTool_Derf_KS_RQ. It then switches the
    ''' fourth label between rod diameter and rod height, and recalculates, so every shape change
    ''' updates the results at once.
    ''' </summary>
    Private Sub Language_Set_Dynamic()

        '*** Kolbenstange ***
        If RadioButton_KS_R.Checked = True Then             'runde Kolbenstange = Standard
            iTool_Derf_KS_RQ = 1
        Else
            iTool_Derf_KS_RQ = 2
        End If

        '*** Höhe der Kolbenstange ***
        If iTool_Derf_KS_RQ = 1 Then
            Label_Input4.Text = sLX_Cyl_Header_Label(12)        'Durchmesser der Kolbenstange
        Else
            Label_Input4.Text = sLX_Cyl_Header_Label(13)        'Höhe der Kolbenstange
        End If

        Call Berechnung()

    End Sub

    ''' <summary>
    ''' Lets through only digits, Backspace and a single decimal separator. A typed comma or dot is
    ''' turned into a dot added at the end of the text; an empty box becomes "0.", and a second
    ''' separator is dropped. Minus signs and letters are rejected, so negative values cannot be
    ''' typed.
    ''' </summary>
    Private Sub TextBox_Input1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Input1.KeyPress

        Dim tb As TextBox
        Dim ss As String

        tb = TextBox_Input1
        Select Case Asc(e.KeyChar)
            Case 44, 46     ' , Komma, .oder Punkt
                ss = tb.Text
                If ss.IndexOf(".") > -1 Then
                    e.Handled = True
                    Exit Sub
                End If
                If ss.Length = 0 Then
                    tb.AppendText("0.")
                    e.Handled = True
                Else
                    tb.AppendText(".")
                    e.Handled = True
                End If
            Case 48 ' 0
                ss = tb.Text
                ' Blocks a second zero when the box holds only "0". Without this check, "00" could
                ' be entered.
                If ss.IndexOf("0") = 0 And ss.Length = 1 Then
                    e.Handled = True
                    Exit Sub
                End If
            Case 49 To 57   ' 1..9
            Case Keys.Back
            Case Else
                e.Handled = True
        End Select
        tb = Nothing
    End Sub

    ''' <summary>
    ''' Normalises the text when focus leaves the box. Empty or zero becomes "0", a leading dot gets
    ''' a "0" prefix, and a trailing dot is removed. The value then makes a round trip through
    ''' Decimal, so "007.50" becomes "7.5".
    ''' </summary>
    Private Sub TextBox_Input1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Input1.Leave
        Dim d As Decimal
        Dim tb As TextBox
        tb = TextBox_Input1
        ' Val("abc") and Val("") both give 0, so any text that cannot be read also collapses to
        ' "0".
        If Len(tb.Text) = 0 Or Val(tb.Text) = 0 Then
            tb.Text = "0"
        Else
            If Mid$(tb.Text, 1, 1) = "." Then
                tb.Text = "0" & tb.Text
            Else
                If Len(tb.Text) > 1 Then
                    If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                        tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
                    End If
                End If
            End If
        End If
        d = Val(Replace(tb.Text, ",", "."))
        tb.Text = Replace(d.ToString, ",", ".")
        tb = Nothing
    End Sub

    ''' <summary>
    ''' Same filter as TextBox_Input1, here for the friction share. Values of 100 or more are still
    ''' accepted here and are rejected only by Berechnung.
    ''' </summary>
    Private Sub TextBox_Input3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Input3.KeyPress

        Dim tb As TextBox
        Dim ss As String

        tb = TextBox_Input3
        Select Case Asc(e.KeyChar)
            Case 44, 46     ' , Komma, .oder Punkt
                ss = tb.Text
                If ss.IndexOf(".") > -1 Then
                    e.Handled = True
                    Exit Sub
                End If
                If ss.Length = 0 Then
                    tb.AppendText("0.")
                    e.Handled = True
                Else
                    tb.AppendText(".")
                    e.Handled = True
                End If
            Case 48 ' 0
                ss = tb.Text
                If ss.IndexOf("0") = 0 And ss.Length = 1 Then
                    e.Handled = True
                    Exit Sub
                End If
            Case 49 To 57   ' 1..9
            Case Keys.Back
            Case Else
                e.Handled = True
        End Select
        tb = Nothing

    End Sub
    ''' <summary>
    ''' Same normalisation as TextBox_Input1_Leave, here for the friction share.
    ''' </summary>
    Private Sub TextBox_Input3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Input3.Leave
        Dim d As Decimal
        Dim tb As TextBox
        tb = TextBox_Input3
        If Len(tb.Text) = 0 Or Val(tb.Text) = 0 Then
            tb.Text = "0"
        Else
            If Mid$(tb.Text, 1, 1) = "." Then
                tb.Text = "0" & tb.Text
            Else
                If Len(tb.Text) > 1 Then
                    If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                        tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
                    End If
                End If
            End If
        End If
        d = Val(Replace(tb.Text, ",", "."))
        tb.Text = Replace(d.ToString, ",", ".")
        tb = Nothing
    End Sub

    ''' <summary>
    ''' Same filter as TextBox_Input1, here for the load.
    ''' </summary>
    Private Sub TextBox_Input2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Input2.KeyPress

        Dim tb As TextBox
        Dim ss As String

        tb = TextBox_Input2
        Select Case Asc(e.KeyChar)
            Case 44, 46     ' , Komma, .oder Punkt
                ss = tb.Text
                If ss.IndexOf(".") > -1 Then
                    e.Handled = True
                    Exit Sub
                End If
                If ss.Length = 0 Then
                    tb.AppendText("0.")
                    e.Handled = True
                Else
                    tb.AppendText(".")
                    e.Handled = True
                End If
            Case 48 ' 0
                ss = tb.Text
                If ss.IndexOf("0") = 0 And ss.Length = 1 Then
                    e.Handled = True
                    Exit Sub
                End If
            Case 49 To 57   ' 1..9
            Case Keys.Back
            Case Else
                e.Handled = True
        End Select
        tb = Nothing
    End Sub

    ''' <summary>
    ''' Same normalisation as TextBox_Input1_Leave, here for the load. A zero load passes through
    ''' and is not flagged later.
    ''' </summary>
    Private Sub TextBox_Input2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Input2.Leave
        Dim d As Decimal
        Dim tb As TextBox
        tb = TextBox_Input2
        If Len(tb.Text) = 0 Or Val(tb.Text) = 0 Then
            tb.Text = "0"
        Else
            If Mid$(tb.Text, 1, 1) = "." Then
                tb.Text = "0" & tb.Text
            Else
                If Len(tb.Text) > 1 Then
                    If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                        tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
                    End If
                End If
            End If
        End If
        d = Val(Replace(tb.Text, ",", "."))
        tb.Text = Replace(d.ToString, ",", ".")
        tb = Nothing
    End Sub
    ''' <summary>
    ''' Same filter as TextBox_Input1, here for the rod dimension.
    ''' </summary>
    Private Sub TextBox_Input4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Input4.KeyPress

        Dim tb As TextBox
        Dim ss As String

        tb = TextBox_Input4
        Select Case Asc(e.KeyChar)
            Case 44, 46     ' , Komma, .oder Punkt
                ss = tb.Text
                If ss.IndexOf(".") > -1 Then
                    e.Handled = True
                    Exit Sub
                End If
                If ss.Length = 0 Then
                    tb.AppendText("0.")
                    e.Handled = True
                Else
                    tb.AppendText(".")
                    e.Handled = True
                End If
            Case 48 ' 0
                ss = tb.Text
                If ss.IndexOf("0") = 0 And ss.Length = 1 Then
                    e.Handled = True
                    Exit Sub
                End If
            Case 49 To 57   ' 1..9
            Case Keys.Back
            Case Else
                e.Handled = True
        End Select
        tb = Nothing

    End Sub
    ''' <summary>
    ''' Same normalisation as TextBox_Input1_Leave, here for the rod dimension. A value of 0 leaves
    ''' dKerf2 equal to dKerf1.
    ''' </summary>
    Private Sub TextBox_Input4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Input4.Leave
        Dim d As Decimal
        Dim tb As TextBox
        tb = TextBox_Input4
        If Len(tb.Text) = 0 Or Val(tb.Text) = 0 Then
            tb.Text = "0"
        Else
            If Mid$(tb.Text, 1, 1) = "." Then
                tb.Text = "0" & tb.Text
            Else
                If Len(tb.Text) > 1 Then
                    If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                        tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
                    End If
                End If
            End If
        End If
        d = Val(Replace(tb.Text, ",", "."))
        tb.Text = Replace(d.ToString, ",", ".")
        tb = Nothing
    End Sub

    ''' <summary>
    ''' When the shape is switched, one button is unchecked and the other is checked. Both handlers
    ''' fire, so Language_Set_Dynamic and Berechnung run twice per change.
    ''' </summary>
    Private Sub RadioButton_KS_R_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_KS_R.CheckedChanged
        Call Language_Set_Dynamic()
    End Sub

    ''' <summary>
    ''' This is the counterpart of the handler above. Its second call finds the same button state
    ''' and gives the same result.
    ''' </summary>
    Private Sub RadioButton_KS_Q_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_KS_Q.CheckedChanged
        Call Language_Set_Dynamic()
    End Sub

End Class
