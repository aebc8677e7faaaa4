''' <summary>
''' Edits the six project description fields sPDescr(0..5); field 0 is the project name.
''' </summary>
Public Class frm_basic_projectdescription

    Private Function Fields() As TextBox()
        Return New TextBox() {txt_PDescr0, txt_PDescr1, txt_PDescr2, txt_PDescr3, txt_PDescr4, txt_PDescr5}
    End Function

    Private Sub frm_basic_projectdescription_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lbl() As Label = {lbl_PDescr0, lbl_PDescr1, lbl_PDescr2, lbl_PDescr3, lbl_PDescr4, lbl_PDescr5}
        Dim txt() As TextBox = Fields()

        Me.Text = sLX_General(1)
        lbl_Head.Text = sLX_PDescr(1)
        btn_Apply.Text = sLX_General(10)
        btn_Exit.Text = sLX_General(11)

        ' Label i + 2 belongs to field i, as in JALVERA_Copy; field 5 keeps its line breaks.
        For i As Integer = 0 To 5
            lbl(i).Text = sLX_PDescr(i + 2)
            txt(i).Text = Replace(sPDescr(i), vbLf, vbCrLf)
        Next i
    End Sub

    Private Sub btn_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Apply.Click
        Dim txt() As TextBox = Fields()

        For i As Integer = 0 To 5
            ' A project file holds one line per field, so the line breaks of field 5 are kept as
            ' line feeds only, which the tab-separated rows can carry.
            If Replace(txt(i).Text, vbCrLf, vbLf) <> sPDescr(i) Then
                sPDescr(i) = Replace(txt(i).Text, vbCrLf, vbLf)
                bProjectChanged = True
            End If
        Next i
        Close()
    End Sub

    Private Sub btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exit.Click
        Close()
    End Sub

End Class
