''' <summary>
''' Converts a value between units listed in the shared sUnit_P table, where column 1 holds display
''' names, column 2 conversion factors and column 3 tooltip texts. On load the form picks a start
''' value by iToolStart, fills both unit lists and lets their change handlers compute the first
''' result. Selected units live in shared 1-based indexes iUnit_P_IndexI and iUnit_P_IndexR, so the
''' choice carries over to the next opening. The keypress and leave handlers keep the input as plain
''' digits with a dot, which is the only separator Val reads.
''' </summary>
Public Class frm_jalvera_tool_unitconv

    Private Sub frm_jalvera_tool_unitconv_Load(ByVal sender As System.Object _
                                      , ByVal e As System.EventArgs) _
                                      Handles MyBase.Load

        Language_Set()

        ' Zero means no unit chosen yet, so input defaults to table row 3 and result to row 2.
        If iUnit_P_IndexI = 0 Then iUnit_P_IndexI = 3
        If iUnit_P_IndexR = 0 Then iUnit_P_IndexR = 2

        'Fill Arrows
        Panel_Arrow.BackgroundImage = New Bitmap(IO.Path.Combine(Application.StartupPath, "gfx", "arrow_greyblue.png"))
        Panel_Arrow.Refresh()

        ' Value 0 takes column 15 of the current sJALVERA record when records exist, and 1 takes
        ' dDruck_bar; both force input row 3. Any other value keeps the previous
        ' dTool_UnitConv_PI.
        Select Case iToolStart

            Case 0      'From Normal Start
                If iDB_Count > 0 Then
                    iUnit_P_IndexI = 3
                    dTool_UnitConv_PI = Val(Replace(sJALVERA(iDB_Index, 15), ",", "."))
                End If

            Case 1      'From ProCalc
                iUnit_P_IndexI = 3
                dTool_UnitConv_PI = dDruck_bar

        End Select

        If dTool_UnitConv_PI = 0 Then dTool_UnitConv_PI = 6

        ' Commas from culture-dependent ToString become dots so Berechnung's Val reads the whole
        ' number.
        TextBox_Input.Text = Replace(dTool_UnitConv_PI.ToString, ",", ".")

        ' Setting SelectedIndex inside the fill raises SelectedIndexChanged, which sets labels and
        ' tooltips and runs Berechnung, so the input text must be filled before this.
        Call Fill_Combo_Unit_P_Input()
        Call Fill_Combo_Unit_P_Result()

        TextBox_Input.Focus()           'Fokus setzen

    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object _
                            , ByVal e As System.EventArgs) _
                            Handles btn_Cancel.Click
        Close()
    End Sub

    Private Sub btn_Calc_Click(ByVal sender As System.Object _
                          , ByVal e As System.EventArgs) _
                          Handles btn_Calc.Click
        Call Berechnung()
    End Sub

    Private Sub Berechnung()

        ' Val reads only the leading numeric part. With factor 2 for the input unit and 0.5 for
        ' the result unit, input 6 gives 6 * 2 / 0.5 = 24.
        dTool_UnitConv_PI = Val(TextBox_Input.Text)

        'Umrechnung PR = Umrechnungsfaktor Input x Input Wert   
        dTool_UnitConv_PR = dTool_UnitConv_PI * Val(sUnit_P(iUnit_P_IndexI, 2)) / Val(sUnit_P(iUnit_P_IndexR, 2))

        ' Only the display is rounded to six decimals; dTool_UnitConv_PR keeps the full value.
        RLabel_Result.Text = Math.Round(dTool_UnitConv_PR, 6).ToString

    End Sub

    Private Sub Fill_Combo_Unit_P_Input()

        With ComboBox_Unit_Input

            .Items.Clear()
            ' Rows start at 1 while combo positions start at 0, hence the minus one below.
            For i = 1 To iUnit_P_Count
                .Items.Add(sUnit_P(i, 1))
            Next

            .SelectedIndex = iUnit_P_IndexI - 1             'Eins kleiner
            .Refresh()

        End With

    End Sub

    Private Sub ComboBox_Unit_Input_SelectedIndexChanged(ByVal sender As System.Object _
                                                    , ByVal e As System.EventArgs) _
                                                    Handles ComboBox_Unit_Input.SelectedIndexChanged

        With ComboBox_Unit_Input
            ' Converts the 0-based combo position back to the 1-based table row before reading
            ' names and tooltip text.
            iUnit_P_IndexI = .SelectedIndex + 1

            Label_Input_Unit.Text = sUnit_P(iUnit_P_IndexI, 1)
        End With
        ToolTip_Unit_PI.SetToolTip(Label_Input_Unit, sUnit_P(iUnit_P_IndexI, 3))

        Call Berechnung()

    End Sub

    Private Sub Fill_Combo_Unit_P_Result()

        With ComboBox_Unit_Result

            .Items.Clear()
            ' Same list as the input combo, so both positions map to the same rows.
            For i = 1 To iUnit_P_Count
                .Items.Add(sUnit_P(i, 1))
            Next

            .SelectedIndex = iUnit_P_IndexR - 1             'Eins kleiner
            .Refresh()

        End With

    End Sub

    Private Sub ComboBox_Unit_Result_SelectedIndexChanged(ByVal sender As System.Object _
                                                    , ByVal e As System.EventArgs) _
                                                    Handles ComboBox_Unit_Result.SelectedIndexChanged

        With ComboBox_Unit_Result

            iUnit_P_IndexR = .SelectedIndex + 1
            Label_Result_Unit.Text = sUnit_P(iUnit_P_IndexR, 1)

        End With
        ToolTip_Unit_PR.SetToolTip(Label_Result_Unit, sUnit_P(iUnit_P_IndexR, 3))

        Call Berechnung()

    End Sub


    'set language text
    Private Sub Language_Set()

        ' Captions come from shared language arrays; Load calls this first.
        Me.Text = sLX_General(1)
        lbl_Head.Text = sLX_Tool_UnitConv(1)
        Label_Head_Input.Text = sLX_Tool_UnitConv(2)
        Label_Input.Text = sLX_Tool_UnitConv(3)
        Label_Result.Text = sLX_Tool_UnitConv(4)
        btn_Cancel.Text = sLX_Cyl_Buttons(1)
        btn_Calc.Text = sLX_Cyl_Buttons(3)

    End Sub

    Private Sub TextBox_Input_KeyPress(ByVal sender As Object _
                                  , ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                  Handles TextBox_Input.KeyPress
        Dim sString As String


        With TextBox_Input

            ' Lets through only digits, one decimal separator and backspace; every other key is
            ' swallowed.
            Select Case Asc(e.KeyChar) 'Test auf richtige Werteingabe


                ' Both dot and comma end up as a dot appended at the end of the text; a second
                ' separator is dropped and empty text becomes "0.".
                Case 46, 44 'Punkt und Beistrich
                    sString = .Text
                    If sString.IndexOf(".") > -1 Then
                        e.Handled = True
                    Else
                        If sString.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .AppendText(".")
                            e.Handled = True
                        End If
                    End If


                ' Blocks a second zero when the text is exactly "0".
                Case 48 'Null
                    sString = .Text
                    If sString.IndexOf("0") = 0 And sString.Length = 1 Then
                        e.Handled = True
                    End If

                Case 49 To 57

                ' Keys.Back has code 8, the same as the backspace character.
                Case Keys.Back
                    'OK

                Case Else
                    e.Handled = True

            End Select
        End With

    End Sub
    Private Sub TextBox_Input_Leave(ByVal sender As Object _
                               , ByVal e As System.EventArgs) _
                               Handles TextBox_Input.Leave
        Dim myValue As [Decimal]

        With TextBox_Input

            ' Empty or zero text becomes "0", a leading dot gets a 0 in front and a trailing dot
            ' is cut off.
            If Len(.Text) = 0 Or Val(.Text) = 0 Then            '0 bei leerem Textfeld
                .Text = "0"
            Else
                If Mid(.Text, 1, 1) = "." Then                  'Bei Punkt am Anfang "0." anfügen
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then     'Bei Punkt am Ende der Punkt weg
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If
            End If

            ' The round trip through Decimal drops extra zeros, so "007.50" becomes "7.5".
            myValue = Val(Replace(.Text, ",", "."))
            .Text = Replace(myValue.ToString, ",", ".")

        End With

    End Sub

End Class
