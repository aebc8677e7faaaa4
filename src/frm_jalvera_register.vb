' Runs a registration dialog. It collects a customer name, a customer number and a licence key
' typed as three five-character groups, then passes them through shared module variables to
' License_Check and SW_Register. Those calls report back through iRegErrNr, sLicNr, bLicWriteError
' and bLic_STE_CheckError, which pick the localized message shown. The dialog leaves bRegSuccess
' for the caller to read after it closes. The input boxes filter keystrokes against
' allowed-character strings and move focus forward once a box holds five characters, so a key can
' be typed in one pass.
Option Strict Off
Option Explicit On

Imports jalvera.mdl_basic_io
Imports jalvera.mdl_basic_ini
Imports jalvera.mdl_jalvera_dim

Public Class frm_jalvera_register

    Private Sub frm_jalvera_register_Load(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) _
                                        Handles MyBase.Load
        ' Captions are set first, so the dialog shows localized text even if no order file exists.
        Language_Set()

        ' Reset on every load, so a caller sees failure unless the Apply path later sets it to
        ' True.
        bRegSuccess = False

        ' When order.ini exists, Order_Load fills sOA_Register and sOA_KdNr, which prefill the
        ' name and number boxes.
        If FileExists(sAppDataFolder & "\order.ini") Then
            Order_Load()
            txt_KdName.Text = sOA_Register
            txt_KdNr.Text = sOA_KdNr
        End If

    End Sub

    Private Sub btn_Exit_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles btn_Exit.Click
        Me.Close()
    End Sub

    Public Function IsUserAdmin() As Boolean

        Try

            Dim username As String = Environment.UserName
            ' The WinNT provider path addresses the local machine's own account database.
            Dim computerName As String = "WinNT://" + Environment.MachineName + ",computer"

            Dim localMachine As New DirectoryServices.DirectoryEntry(computerName)
            Dim adminGroup As DirectoryServices.DirectoryEntry = localMachine.Children.Find("Administratoren", "group")
            Dim adminMembers As Object = adminGroup.Invoke("members", Nothing)

            Return False

        Catch ex As Exception

            ' Any failure in the directory lookup, such as the group not being found, ends here
            ' with False.
            Return False

        End Try

    End Function

    Private Sub btn_Apply_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles btn_Apply.Click
        ' License_Check reads these shared variables, so they must be set before the call; the key
        ' is the three boxes joined without separators.
        sKdName = txt_KdName.Text
        sKdNr = txt_KdNr.Text
        sLicenseKey = txt_Key1.Text + txt_Key2.Text + txt_Key3.Text
        License_Check()

        ' iRegErrNr 0 means the check passed; any other value keeps the dialog open.
        If iRegErrNr = 0 Then

            ' Both flags are cleared here because SW_Register can set them, and they are read only
            ' after it returns.
            bLicWriteError = False
            bLic_STE_CheckError = False
            If Val(sLicNr) = 71 Then
                lbl_Head.Text = sLX_Register_Header_Label_Buttons(4)
            End If
            ' Forces the header to repaint before SW_Register runs, so any text change shows while
            ' registration blocks the form.
            lbl_Head.Refresh()
            SW_Register()

            ' The message 113 branch applies only when Val(sLicNr) is 71 and SW_Register raised
            ' the check flag; otherwise the write flag decides.
            If Val(sLicNr) = 71 And bLic_STE_CheckError = True Then

                MsgBox(sLX_MSG(113, 2) + vbNewLine + sLX_MSG(113, 3), MsgBoxStyle.Information, sLX_MSG(113, 1))

            Else

                If Not bLicWriteError Then
                    MsgBox(sLX_MSG(104, 2) + vbNewLine + sLX_MSG(104, 3), MsgBoxStyle.Information, sLX_MSG(104, 1))
                    bRegSuccess = True
                Else
                    ' Both branches show message 111; only a non-admin result adds its third line.
                    If IsUserAdmin() Then
                        MsgBox(sLX_MSG(111, 2), MsgBoxStyle.Information, sLX_MSG(111, 1))
                    Else
                        MsgBox(sLX_MSG(111, 2) + vbNewLine + sLX_MSG(111, 3), MsgBoxStyle.Information, sLX_MSG(111, 1))
                    End If
                End If

            End If

            ' The dialog closes after each outcome of a passed check, including a write error;
            ' bRegSuccess tells them apart.
            Me.Close()

        Else

            ' Only codes 1, 2 and 9 show a message; any other nonzero code leaves the form open
            ' with no feedback.
            Select Case iRegErrNr
                Case 1
                    MsgBox(sLX_MSG(101, 2), MsgBoxStyle.Exclamation, sLX_MSG(101, 1))
                    txt_KdName.Focus()
                Case 2
                    MsgBox(sLX_MSG(102, 2), MsgBoxStyle.Exclamation, sLX_MSG(102, 1))
                    txt_KdNr.Focus()
                Case 9
                    MsgBox(sLX_MSG(103, 2) + vbNewLine + sLX_MSG(103, 3) + vbNewLine + sLX_MSG(103, 4), MsgBoxStyle.Critical, sLX_MSG(103, 1))
                    ' A rejected key clears all three groups, and focus returns to the name box so
                    ' the whole entry can be redone.
                    txt_Key1.Text = ""
                    txt_Key2.Text = ""
                    txt_Key3.Text = ""
                    txt_KdName.Focus()
            End Select

        End If

    End Sub

#Region "Textboxes"

    Private Sub txt_KdName_KeyPress(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                               Handles txt_KdName.KeyPress
        ' InStr returns 0 when the typed character is not in the allowed set, and setting Handled
        ' drops the keystroke.
        If InStr(sTXT_KdName, e.KeyChar) = 0 Then e.Handled = True
    End Sub
    Private Sub txt_Kdname_Enter(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) _
                         Handles txt_KdName.Enter
        ' Selecting all on entry lets typing replace the old value rather than append to it.
        txt_KdName.SelectionStart = 0
        txt_KdName.SelectionLength = txt_KdName.TextLength
    End Sub
    Private Sub txt_KdNr_KeyPress(ByVal sender As Object, _
                           ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                           Handles txt_KdNr.KeyPress
        If InStr(sTXT_KdNr, e.KeyChar) = 0 Then e.Handled = True
    End Sub
    Private Sub txt_Kdnr_TextChanged(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles txt_KdNr.TextChanged
        ' Reaching five characters moves straight to the first key group.
        If Len(txt_KdNr.Text) = 5 Then
            txt_Key1.Focus()
        Else

            ' Places the caret after the last character so typing continues at the end.
            txt_KdNr.SelectionStart = Len(txt_KdNr.Text) + 1
        End If
    End Sub
    Private Sub txt_Kdnr_Enter(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles txt_KdNr.Enter
        txt_KdNr.SelectionStart = 0
        txt_KdNr.SelectionLength = txt_KdNr.TextLength
    End Sub

    Private Sub txt_Key1_KeyPress(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                               Handles txt_Key1.KeyPress
        If InStr(sTXT_Key, e.KeyChar) = 0 Then e.Handled = True
    End Sub
    Private Sub txt_Key1_TextChanged(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles txt_Key1.TextChanged
        ' Assigning Text uppercases input and resets the caret, which the Else branch then moves
        ' back to the end.
        txt_Key1.Text = txt_Key1.Text.ToUpper
        ' For example, the fifth character typed here moves focus to txt_Key2, and a full txt_Key3
        ' moves it to the Apply button.
        If Len(txt_Key1.Text) = 5 Then
            txt_Key2.Focus()
        Else
            txt_Key1.SelectionStart = Len(txt_Key1.Text) + 1
        End If
    End Sub
    Private Sub txt_Key1_Enter(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles txt_Key1.Enter
        txt_Key1.SelectionStart = 0
        txt_Key1.SelectionLength = txt_Key1.TextLength
    End Sub

    Private Sub txt_Key2_KeyPress(ByVal sender As Object, _
                                   ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                   Handles txt_Key2.KeyPress
        If InStr(sTXT_Key, e.KeyChar) = 0 Then e.Handled = True
    End Sub
    Private Sub txt_Key2_TextChanged(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
                                      Handles txt_Key2.TextChanged
        txt_Key2.Text = txt_Key2.Text.ToUpper
        If Len(txt_Key2.Text) = 5 Then
            txt_Key3.Focus()
        Else
            txt_Key2.SelectionStart = Len(txt_Key2.Text) + 1
        End If
    End Sub
    Private Sub txt_Key2_Enter(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles txt_Key2.Enter
        txt_Key2.SelectionStart = 0
        txt_Key2.SelectionLength = txt_Key2.TextLength
    End Sub

    Private Sub txt_Key3_KeyPress(ByVal sender As Object, _
                                   ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                   Handles txt_Key3.KeyPress
        If InStr(sTXT_Key, e.KeyChar) = 0 Then e.Handled = True
    End Sub
    Private Sub txt_Key3_TextChanged(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles txt_Key3.TextChanged
        txt_Key3.Text = txt_Key3.Text.ToUpper
        If Len(txt_Key3.Text) = 5 Then
            btn_Apply.Focus()
        Else
            txt_Key3.SelectionStart = Len(txt_Key3.Text) + 1
        End If
    End Sub
    Private Sub txt_Key3_Enter(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles txt_Key3.Enter
        txt_Key3.SelectionStart = 0
        txt_Key3.SelectionLength = txt_Key3.TextLength
    End Sub
#End Region

    ''' <summary>
    ''' All captions come from shared localized string arrays that are filled elsewhere.
    ''' </summary>
    Private Sub Language_Set()
        Me.Text = sLX_General(1)
        lbl_Head.Text = sLX_Register_Header_Label_Buttons(1)
        lbl_KdName.Text = sLX_Register_Header_Label_Buttons(2)
        lbl_KdNr.Text = sLX_General(6)
        lbl_Key1.Text = sLX_Register_Header_Label_Buttons(3)
        btn_Exit.Text = sLX_General(11)
        btn_Apply.Text = sLX_General(12)
    End Sub

    Private Sub Panel_Head_DoubleClick( _
                                       ByVal sender As Object, _
                                       ByVal e As System.EventArgs) _
                                       Handles Panel_Head.DoubleClick
        ' With Option Strict Off, the clipboard object converts to String implicitly; non-text
        ' content gives Nothing and exits below.
        Dim s As String = Clipboard.GetData(DataFormats.Text)
        ' At least 17 characters are needed, because the last group starts at index 12 and is five
        ' long.
        If (s Is Nothing OrElse s.Length < 17) Then
            Exit Sub
        End If
        s = s.Substring(0, 17)
        txt_Key1.Text = s.Substring(0, 5)
        ' Indexes 5 and 11 are skipped as separators, so "ABCDE-FGHIJ-KLMNO" fills ABCDE, FGHIJ
        ' and KLMNO. Assigning Text bypasses the KeyPress filter, but it still raises TextChanged,
        ' which uppercases each group and moves focus.
        txt_Key2.Text = s.Substring(6, 5)
        txt_Key3.Text = s.Substring(12, 5)
    End Sub

End Class
