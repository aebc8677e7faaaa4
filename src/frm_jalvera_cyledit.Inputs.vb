' Handles input and result display for this part of the form. Show_Q multiplies a stored
' per-minute total by the factor in the selected unit row and shows the rounded value in a label.
' Fill_DG_Results rebuilds a three-column results grid from a result array that starts at index 1.
' Each numeric text box has a KeyPress filter that shapes the text while the user types and a
' Leave handler that repairs and rewrites the text when focus moves away. Show_Q and
' Fill_DG_Results read class-level arrays, indexes and counts, so these must be filled before
' either method runs.
Partial Public Class frm_jalvera_cyledit
    Inherits System.Windows.Forms.Form


#Region "Modullevel Funktionen"

    ''' <summary>
    ''' Berechnet den gesamten Luftverbrauch in Q
    ''' </summary>
    Private Sub Show_Q()

        ' Val reads column 2 of the selected unit row with '.' as the decimal separator whatever
        ' the culture, and it returns 0 for text it cannot parse, so a bad factor shows 0. For
        ' example, a total of 1234.5678 with factor "0.5" and iDec 2 gives 617.2839, shown as
        ' "617.28". Math.Round rounds halves to even, so 2.345 becomes 2.34. iDec must lie between
        ' 0 and 28 or Math.Round throws.
        Label_Qges_LH.Text = Math.Round(CDec((dLuftverbrauch_Zyklus_ges_mm3_pro_min) * Val(sUnit_Q(iUnit_Q_Index, 2))), iDec).ToString()
        SB_Manager()

    End Sub

    ''' <summary>
    ''' Befüllen des Datagrid
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Fill_DG_Results()
        ' The loop counter starts at 1, so row 0 of sCylEdit_ResultField is never shown. A count
        ' of 0 or less leaves the grid with column headers only.
        Dim i As Integer

        ' Reset DataGridView
        DataGridView_Results.RowCount = 1
        ' Setting ColumnCount to 0 removes every column and every row with them. Each call
        ' therefore rebuilds the grid from nothing, and a repeated call does not add a second set
        ' of C1 to C3 columns.
        DataGridView_Results.ColumnCount = 0
        DataGridView_Results.Refresh()

        ' Erste Spalte behinhaltet den Wert
        DataGridView_Results.Columns.Add("C1", sLX_Cyl_DGV_Columns(1))
        ' The header texts come from entries 1 to 3 of sLX_Cyl_DGV_Columns, and entry 0 is not
        ' used. Each column is looked up by the name given to Add, so the name in the Add call and
        ' in these lookups must match.
        DataGridView_Results.Columns("C1").Width = 255
        DataGridView_Results.Columns("C1").MinimumWidth = 50
        DataGridView_Results.Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' Zweite Spalte behinhaltet den Einheitenwert
        DataGridView_Results.Columns.Add("C2", sLX_Cyl_DGV_Columns(2))
        ' The value column is right-aligned and is narrower than the description column, which is
        ' 255 pixels wide.
        DataGridView_Results.Columns("C2").Width = 100
        DataGridView_Results.Columns("C2").MinimumWidth = 50
        DataGridView_Results.Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Dritte Spalte behinhaltet den Einheitentext
        DataGridView_Results.Columns.Add("C3", sLX_Cyl_DGV_Columns(3))
        ' The unit column is centred. Every column keeps a minimum width of 50 pixels when the
        ' user resizes it.
        DataGridView_Results.Columns("C3").Width = 68
        DataGridView_Results.Columns("C3").MinimumWidth = 50
        DataGridView_Results.Columns("C3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        ' Alle Node durchlaufen
        For i = 1 To iCylEdit_ResultCount
            ' Node einfügen
            DataGridView_Results.Rows.Add(sCylEdit_ResultField(i, 0), sCylEdit_ResultField(i, 1), sCylEdit_ResultField(i, 2))
        Next

    End Sub

#End Region

#Region "TextBox Input Stck"

    ''' <summary>
    ''' Whole-number filter: only codes 48 to 57 (the digits) and backspace get through. Setting
    ''' Handled drops the key, so separators, signs and letters cannot be typed into this box.
    ''' </summary>
    Private Sub TextBox_Input_Stck_KeyPress(sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox_Input_Stck.KeyPress

        With TextBox_Input_Stck
            Select Case Asc(e.KeyChar)
                ' An empty Case branch lets the key through, because Handled stays False.
                Case 48 To 57 ' Zahlen
                ' Keys.Back has the value 8, which is also the backspace character code, so
                ' comparing it with Asc works.
                Case Keys.Back
                Case Else : e.Handled = True ' sonstige Zeichen unterdrücken
            End Select
        End With

    End Sub

    Private Sub TextBox_Input_Stck_Leave(sender As Object, e As EventArgs) Handles TextBox_Input_Stck.Leave

        With TextBox_Input_Stck
            ' Commas are turned into dots before calling Val, because Val only accepts '.'. Val
            ' stops at the first character it cannot read, so "12a" gives 12 and an empty box
            ' gives 0.
            Dim dVal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            ' Decimal.ToString follows the current culture and may print a comma, so the comma is
            ' turned back into a dot. For example, "007" is rewritten as "7".
            .Text = Replace(dVal.ToString, ",", ".")
        End With

    End Sub

#End Region

#Region "TextBox Input Druck"

    ''' <summary>
    ''' Decimal filter: allows digits, backspace and at most one decimal point. A minus sign cannot
    ''' be typed, so keyboard input is never negative.
    ''' </summary>
    Private Sub TextBox_Input_Druck_KeyPress(sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox_Input_Druck.KeyPress

        With TextBox_Input_Druck
            Select Case Asc(e.KeyChar)
                ' Neither a comma nor a dot is ever inserted as typed. The handler appends a dot
                ' itself and marks the key handled, so the text only ever holds '.' as its
                ' separator.
                Case 44, 46 ' Komma und Punkt
                    ' Punktzahl im Text überprüfen
                    Dim sText As String = .Text
                    ' A second separator is dropped, so "1.5" followed by a comma stays "1.5".
                    ' Only '.' needs checking here, because commas never reach the text.
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf sText.Length = 0 Then
                        ' On an empty box the handler writes "0." so the value never starts with a
                        ' bare point. Typing "." and then "5" gives "0.5".
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        ' AppendText writes at the end of the text, not at the caret. With the
                        ' caret after the "1" in "123", typing a point gives "123.".
                        .AppendText(".")
                        e.Handled = True
                    End If
                Case 48 ' 0
                    Dim sText As String = .Text
                    ' A zero is blocked only when the whole text is "0", so "00" cannot be typed
                    ' but "10", "0.0" and "50" can. "05" can still be reached from "0" plus "5",
                    ' and the Leave handler cleans it up.
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then
                        e.Handled = True
                    End If
                ' Digits 1 to 9 and backspace pass unchanged. Every other character, including the
                ' minus sign and the space, is dropped.
                Case 49 To 57 ' 1 bis 9
                Case Keys.Back
                Case Else : e.Handled = True ' sonstige Zeichen unterdrücken
            End Select
        End With

    End Sub

    Private Sub TextBox_Input_Druck_Leave(sender As Object, e As EventArgs) Handles TextBox_Input_Druck.Leave

        With TextBox_Input_Druck
            ' Kontrolle des eingegebenen Textes
            If Len(.Text) = 0 Or Val(.Text) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            ' This last step rewrites the text whatever the branches above did: "05" becomes "5"
            ' and "1.50" becomes "1.5". A value beyond the Decimal range makes CDec throw an
            ' OverflowException.
            Dim dVal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            ' The separator is set back to a dot for cultures that print a comma. After this the
            ' text holds no comma, so the KeyPress check for a single '.' stays valid.
            .Text = Replace(dVal.ToString, ",", ".")
        End With

    End Sub

#End Region

#Region "TextBox Input Zyklen"

    ''' <summary>
    ''' Uses the same rules as the pressure filter. For example, typing ",", "2", "5" on an empty
    ''' box gives "0.", then "0.2", then "0.25". A further "," is dropped.
    ''' </summary>
    Private Sub TextBox_Input_Zyklen_KeyPress(sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox_Input_Zyklen.KeyPress

        With TextBox_Input_Zyklen
            Select Case Asc(e.KeyChar)
                Case 44, 46 ' Komma und Punkt
                    ' Punktzahl im Text überprüfen
                    Dim sText As String = .Text
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf sText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .AppendText(".")
                        e.Handled = True
                    End If
                Case 48 ' 0
                    Dim sText As String = .Text
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then
                        e.Handled = True
                    End If
                Case 49 To 57 ' 1 bis 9
                Case Keys.Back
                Case Else : e.Handled = True ' sonstige Zeichen unterdrücken
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Traces for this box: "0." becomes "0" through the zero branch, "3." becomes "3" through the
    ''' trailing-point branch, and "3.10" becomes "3.1" in the final rewrite.
    ''' </summary>
    Private Sub TextBox_Input_Zyklen_Leave(sender As Object, e As EventArgs) Handles TextBox_Input_Zyklen.Leave

        With TextBox_Input_Zyklen
            ' Kontrolle des eingegebenen Textes
            If Len(.Text) = 0 Or Val(.Text) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            Dim dVal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dVal.ToString, ",", ".")
        End With

    End Sub

#End Region

#Region "TextBox Input Kolben"

    ''' <summary>
    ''' Example for this box: from "0", another "0" is blocked, but "7" passes and gives "07". The
    ''' Leave handler later turns that into "7".
    ''' </summary>
    Private Sub TextBox_Input_Kolben_KeyPress(sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox_Input_Kolben.KeyPress

        With TextBox_Input_Kolben
            Select Case Asc(e.KeyChar)
                Case 44, 46 ' Komma und Punkt
                    ' Punktzahl im Text überprüfen
                    Dim sText As String = .Text
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf sText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .AppendText(".")
                        e.Handled = True
                    End If
                Case 48 ' 0
                    Dim sText As String = .Text
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then
                        e.Handled = True
                    End If
                Case 49 To 57 ' 1 bis 9
                Case Keys.Back
                Case Else : e.Handled = True ' sonstige Zeichen unterdrücken
            End Select
        End With

    End Sub

    ''' <summary>
    ''' A box left holding only "." (after every digit has been deleted) gives Val 0 and is reset to
    ''' "0", never left empty.
    ''' </summary>
    Private Sub TextBox_Input_Kolben_Leave(sender As Object, e As EventArgs) Handles TextBox_Input_Kolben.Leave

        With TextBox_Input_Kolben
            ' Kontrolle des eingegebenen Textes
            If Len(.Text) = 0 Or Val(.Text) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            Dim dVal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dVal.ToString, ",", ".")
        End With

    End Sub

#End Region

#Region "TextBox Input Kolben2"

    ''' <summary>
    ''' A separator typed with the caret in the middle of "250" goes to the end and gives "250.".
    ''' The user has to move digits themselves to place a point inside the number.
    ''' </summary>
    Private Sub TextBox_Input_Kolben2_KeyPress(sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox_Input_Kolben2.KeyPress

        With TextBox_Input_Kolben2
            Select Case Asc(e.KeyChar)
                Case 44, 46 ' Komma und Punkt
                    ' Punktzahl im Text überprüfen
                    Dim sText As String = .Text
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf sText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .AppendText(".")
                        e.Handled = True
                    End If
                Case 48 ' 0
                    Dim sText As String = .Text
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then
                        e.Handled = True
                    End If
                Case 49 To 57 ' 1 bis 9
                Case Keys.Back
                Case Else : e.Handled = True ' sonstige Zeichen unterdrücken
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Pasted text is not checked by the KeyPress filter, so it is repaired here. For example,
    ''' "1,5" becomes "1.5" through the comma replacement, and "2x" becomes "2" because Val stops at
    ''' the "x".
    ''' </summary>
    Private Sub TextBox_Input_Kolben2_Leave(sender As Object, e As EventArgs) Handles TextBox_Input_Kolben2.Leave

        With TextBox_Input_Kolben2
            ' Kontrolle des eingegebenen Textes
            If Len(.Text) = 0 Or Val(.Text) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            Dim dVal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dVal.ToString, ",", ".")
        End With

    End Sub

#End Region

#Region "TextBox Input KS1/2_links"

    ''' <summary>
    ''' The handlers for the left-side KS1 and KS2 boxes are identical. Each box is checked only
    ''' against its own text, so a point in one box does not affect the other.
    ''' </summary>
    Private Sub TextBox_Input_KS1_Links_KeyPress(sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox_Input_KS1_Links.KeyPress

        With TextBox_Input_KS1_Links
            Select Case Asc(e.KeyChar)
                Case 44, 46 ' Komma und Punkt
                    ' Punktzahl im Text überprüfen
                    Dim sText As String = .Text
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf sText.Length = 0 Then
                        ' Writing "0." and then setting Handled keeps the typed comma or dot
                        ' itself from being added after the inserted text.
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .AppendText(".")
                        e.Handled = True
                    End If
                Case 48 ' 0
                    Dim sText As String = .Text
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then
                        e.Handled = True
                    End If
                Case 49 To 57 ' 1 bis 9
                Case Keys.Back
                Case Else : e.Handled = True ' sonstige Zeichen unterdrücken
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Left-side KS1 normaliser. For example, "0.0" gives Val 0 and becomes "0" in the first
    ''' branch, so a value that is zero is always shown as a plain "0".
    ''' </summary>
    Private Sub TextBox_Input_KS1_Links_Leave(sender As Object, e As EventArgs) Handles TextBox_Input_KS1_Links.Leave

        With TextBox_Input_KS1_Links
            ' Kontrolle des eingegebenen Textes
            If Len(.Text) = 0 Or Val(.Text) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            Dim dVal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dVal.ToString, ",", ".")
        End With

    End Sub

    ''' <summary>
    ''' The zero check reads the whole text, not the caret position, so with "0" present a second
    ''' zero is blocked even when the caret stands before the existing zero.
    ''' </summary>
    Private Sub TextBox_Input_KS2_Links_KeyPress(sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox_Input_KS2_Links.KeyPress

        With TextBox_Input_KS2_Links
            Select Case Asc(e.KeyChar)
                Case 44, 46 ' Komma und Punkt
                    ' Punktzahl im Text überprüfen
                    Dim sText As String = .Text
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf sText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .AppendText(".")
                        e.Handled = True
                    End If
                Case 48 ' 0
                    Dim sText As String = .Text
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then
                        e.Handled = True
                    End If
                Case 49 To 57 ' 1 bis 9
                Case Keys.Back
                Case Else : e.Handled = True ' sonstige Zeichen unterdrücken
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Left-side KS2 normaliser. For example, "0.25" matches none of the branches and passes
    ''' straight to the final rewrite, which keeps it as "0.25".
    ''' </summary>
    Private Sub TextBox_Input_KS2_Links_Leave(sender As Object, e As EventArgs) Handles TextBox_Input_KS2_Links.Leave

        With TextBox_Input_KS2_Links
            ' Kontrolle des eingegebenen Textes
            If Len(.Text) = 0 Or Val(.Text) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            Dim dVal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dVal.ToString, ",", ".")
        End With

    End Sub

#End Region

#Region "TextBox Input KS1/2_rechts"

    ''' <summary>
    ''' Right-side KS1 filter. Digits typed after a point, such as "4" after "1.", pass freely, so
    ''' the number of decimal places is not limited while typing.
    ''' </summary>
    Private Sub TextBox_Input_KS1_Rechts_KeyPress(sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox_Input_KS1_Rechts.KeyPress

        With TextBox_Input_KS1_Rechts
            Select Case Asc(e.KeyChar)
                Case 44, 46 ' Komma und Punkt
                    ' Punktzahl im Text überprüfen
                    Dim sText As String = .Text
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf sText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .AppendText(".")
                        e.Handled = True
                    End If
                Case 48 ' 0
                    Dim sText As String = .Text
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then
                        e.Handled = True
                    End If
                Case 49 To 57 ' 1 bis 9
                Case Keys.Back
                Case Else : e.Handled = True ' sonstige Zeichen unterdrücken
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Many decimal places typed into this box survive here, because CDec keeps the value that Val
    ''' reads. For example, "1.125" stays "1.125" after the rewrite.
    ''' </summary>
    Private Sub TextBox_Input_KS1_Rechts_Leave(sender As Object, e As EventArgs) Handles TextBox_Input_KS1_Rechts.Leave

        With TextBox_Input_KS1_Rechts
            ' Kontrolle des eingegebenen Textes
            If Len(.Text) = 0 Or Val(.Text) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            Dim dVal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dVal.ToString, ",", ".")
        End With

    End Sub

    ''' <summary>
    ''' Right-side KS2 filter. A selection replaced by typing still follows the same checks on the
    ''' whole current text, for example a "." is refused whenever the text already has one.
    ''' </summary>
    Private Sub TextBox_Input_KS2_Rechts_KeyPress(sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox_Input_KS2_Rechts.KeyPress

        With TextBox_Input_KS2_Rechts
            Select Case Asc(e.KeyChar)
                Case 44, 46 ' Komma und Punkt
                    ' Punktzahl im Text überprüfen
                    Dim sText As String = .Text
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf sText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .AppendText(".")
                        e.Handled = True
                    End If
                Case 48 ' 0
                    Dim sText As String = .Text
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then
                        e.Handled = True
                    End If
                Case 49 To 57 ' 1 bis 9
                Case Keys.Back
                Case Else : e.Handled = True ' sonstige Zeichen unterdrücken
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Right-side KS2 normaliser. For example, "00012" gives Val 12 and becomes "12", because none
    ''' of the branches strip leading zeros and only the final rewrite does.
    ''' </summary>
    Private Sub TextBox_Input_KS2_Rechts_Leave(sender As Object, e As EventArgs) Handles TextBox_Input_KS2_Rechts.Leave

        With TextBox_Input_KS2_Rechts
            ' Kontrolle des eingegebenen Textes
            If Len(.Text) = 0 Or Val(.Text) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            Dim dVal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dVal.ToString, ",", ".")
        End With

    End Sub

#End Region

#Region "TextBox Input Hub"

    ''' <summary>
    ''' Stroke filter. This box accepts fractions like the other decimal boxes, unlike the
    ''' whole-number Stck box, which refuses any separator.
    ''' </summary>
    Private Sub TextBox_Input_Hub_KeyPress(sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox_Input_Hub.KeyPress

        With TextBox_Input_Hub
            Select Case Asc(e.KeyChar)
                Case 44, 46 ' Komma und Punkt
                    ' Punktzahl im Text überprüfen
                    Dim sText As String = .Text
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf sText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .AppendText(".")
                        e.Handled = True
                    End If
                Case 48 ' 0
                    Dim sText As String = .Text
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then
                        e.Handled = True
                    End If
                Case 49 To 57 ' 1 bis 9
                Case Keys.Back
                Case Else : e.Handled = True ' sonstige Zeichen unterdrücken
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Stroke normaliser. For example, "100." has more than one character and ends in a point, so
    ''' it is cut to "100" before the rewrite keeps it as "100".
    ''' </summary>
    Private Sub TextBox_Input_Hub_Leave(sender As Object, e As EventArgs) Handles TextBox_Input_Hub.Leave

        With TextBox_Input_Hub
            ' Kontrolle des eingegebenen Textes
            If Len(.Text) = 0 Or Val(.Text) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            Dim dVal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dVal.ToString, ",", ".")
        End With

    End Sub

#End Region

#Region "TextBox Input Fr"

    ''' <summary>
    ''' The Fr filter follows the same rules as the other decimal boxes. For example, typing "." on
    ''' "12" gives "12.", and a second "." is refused.
    ''' </summary>
    Private Sub TextBox_Input_Fr_KeyPress(sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox_Input_Fr.KeyPress

        With TextBox_Input_Fr
            Select Case Asc(e.KeyChar)
                Case 44, 46 ' Komma und Punkt
                    ' Punktzahl im Text überprüfen
                    Dim sText As String = .Text
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf sText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .AppendText(".")
                        e.Handled = True
                    End If
                Case 48 ' 0
                    Dim sText As String = .Text
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then
                        e.Handled = True
                    End If
                Case 49 To 57 ' 1 bis 9
                Case Keys.Back
                Case Else : e.Handled = True ' sonstige Zeichen unterdrücken
            End Select
        End With

    End Sub

    ''' <summary>
    ''' The Fr normaliser turns ".75" into "0.75" in its second branch. Val would read ".75" as 0.75
    ''' anyway, so the final text is the same either way.
    ''' </summary>
    Private Sub TextBox_Input_Fr_Leave(sender As Object, e As EventArgs) Handles TextBox_Input_Fr.Leave

        With TextBox_Input_Fr
            ' Kontrolle des eingegebenen Textes
            If Len(.Text) = 0 Or Val(.Text) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            Dim dVal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dVal.ToString, ",", ".")
        End With

    End Sub

#End Region

#Region "TextBox Input FFeder"

    ''' <summary>
    ''' The FFeder filter follows the same rules as the other decimal boxes. Control keys other than
    ''' backspace fall into Case Else and are dropped.
    ''' </summary>
    Private Sub TextBox_Input_FFeder_KeyPress(sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox_Input_FFeder.KeyPress

        With TextBox_Input_FFeder
            Select Case Asc(e.KeyChar)
                Case 44, 46 ' Komma und Punkt
                    ' Punktzahl im Text überprüfen
                    Dim sText As String = .Text
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf sText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .AppendText(".")
                        e.Handled = True
                    End If
                Case 48 ' 0
                    Dim sText As String = .Text
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then
                        e.Handled = True
                    End If
                Case 49 To 57 ' 1 bis 9
                Case Keys.Back
                Case Else : e.Handled = True ' sonstige Zeichen unterdrücken
            End Select
        End With

    End Sub

    ''' <summary>
    ''' The FFeder normaliser works like the others. For example, an empty box is set to "0", and
    ''' "8.0" gives Val 8, which prints as "8".
    ''' </summary>
    Private Sub TextBox_Input_FFeder_Leave(sender As Object, e As EventArgs) Handles TextBox_Input_FFeder.Leave

        With TextBox_Input_FFeder
            ' Kontrolle des eingegebenen Textes
            If Len(.Text) = 0 Or Val(.Text) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            ' Turning commas into dots first matters for pasted text. Val("1,5") would read only
            ' the 1, while "1.5" gives 1.5.
            Dim dVal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dVal.ToString, ",", ".")
        End With

    End Sub

#End Region

End Class
