''' <summary>
''' Lets the user download a fresh cylinder catalogue from the update server and load it into the
''' program. The Update button hides the choice buttons and starts an asynchronous download into a
''' ".part" file. The progress handler then drives the bar and a kilobyte readout, and the
''' completion handler replaces cyl.rdb, reloads it through mdl_basic_ini.Cyl_Load and shows the
''' file version and cylinder-type count. OK stays disabled until the download ends, and the form
''' refuses to close until OK or Cancel has set bExit_OK.
''' </summary>
Public Class frm_basic_iupdate
    Dim WithEvents httpClient As Net.WebClient
    ''' <summary>
    ''' Only the OK and Cancel handlers set this to True; while it is False, FormClosing cancels
    ''' every close, including the window's close box.
    ''' </summary>
    Dim bExit_OK As Boolean


    Private Sub frm_basic_iupdate_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        bExit_OK = False

        Call LanguageSet()

        btn_Update.Visible = True
        btn_Cancel.Visible = True
        lbl_Confirmation.Visible = True

        btn_OK.Visible = False
        ProgressBar1.Visible = False
        txt_Info.Visible = False

        ProgressBar1.Value = 0
        ProgressBar1.Maximum = 100
    End Sub

    Private Sub DB_Download(sFNameURL As String, sFNameSAVE As String)

        ' A new client is made for each download, and because the field is WithEvents, the Handles
        ' clauses attach to the new instance.
        httpClient = New Net.WebClient()

        Try
            ProgressBar1.Visible = True
            ' This call returns at once, so the Catch only sees errors from building the Uri or
            ' starting the download; later failures arrive as e.Error in DownloadFileCompleted.
            httpClient.DownloadFileAsync(New Uri(sFNameURL), sFNameSAVE)
        Catch ex As Exception
            MsgBox("PneumaCalc Error" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, Nothing)
        End Try
    End Sub

    Private Sub httpClient_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles httpClient.DownloadFileCompleted

        ProgressBar1.Visible = False

        ' The download goes to a file of its own: a failed one is told and leaves the catalogue as
        ' it was.
        If e.Error IsNot Nothing Then
            MsgBox("PneumaCalc Error" & vbNewLine & e.Error.Message, MsgBoxStyle.Exclamation, Nothing)
            btn_OK.Enabled = True
            Exit Sub
        End If
        ' Overwriting is allowed so an existing catalogue is replaced, and the file must be loaded
        ' before the info text reads iDB_FileVersion and iCylType_Count.
        IO.File.Copy(sAppDataFolder & "\PneumaCalc\cyl.rdb.part", sAppDataFolder & "\PneumaCalc\cyl.rdb", True)
        IO.File.Delete(sAppDataFolder & "\PneumaCalc\cyl.rdb.part")
        mdl_basic_ini.Cyl_Load(sAppDataFolder & "\PneumaCalc\cyl.rdb")

        txt_Info.Text = sLX_DB_Update(4) & iDB_FileVersion & sLX_DB_Update(5) & vbNewLine & vbNewLine & iCylType_Count & sLX_DB_Update(6)
        txt_Info.Visible = True
        btn_OK.Enabled = True
    End Sub


    Private Sub httpClient_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles httpClient.DownloadProgressChanged

        Dim TotalBytesReceived, TotalBytesToReceive As Long

        With ProgressBar1
            .Value = e.ProgressPercentage

            ' The Double quotient is rounded into a Long, so 1536 bytes show as 2, and an unknown
            ' total of -1 shows as 0.
            TotalBytesToReceive = e.TotalBytesToReceive / 1024
            TotalBytesReceived = e.BytesReceived / 1024

            ' Values under 1 KB, including the unknown-total case, display as 1.
            If TotalBytesToReceive < 1 Then TotalBytesToReceive = 1
            If TotalBytesReceived < 1 Then TotalBytesReceived = 1

            lbl_Confirmation.Text = TotalBytesReceived.ToString & sLX_DB_Update(7) & TotalBytesToReceive.ToString & sLX_DB_Update(8)
        End With
    End Sub

    Private Sub btn_Update_Click(sender As System.Object, e As System.EventArgs) Handles btn_Update.Click
        btn_Update.Visible = False
        btn_Cancel.Visible = False
        btn_OK.Visible = True
        ' OK is re-enabled only by the completion handler, and Cancel is hidden, so the form
        ' cannot be closed while a download runs.
        btn_OK.Enabled = False

        Call DB_Download(sUpdateServer & "downloads/cyl.rdb", sAppDataFolder & "\PneumaCalc\cyl.rdb.part")
    End Sub

    Private Sub btn_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_Cancel.Click
        bExit_OK = True
        Me.Close()
    End Sub

    Private Sub btn_OK_Click(sender As System.Object, e As System.EventArgs) Handles btn_OK.Click
        bExit_OK = True
        Me.Close()
    End Sub

    Private Sub frm_basic_iupdate_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If bExit_OK = False Then e.Cancel = True
    End Sub


    Private Sub LanguageSet()
        Me.Text = sLX_General(1)

        btn_OK.Text = sLX_General(10)
        btn_Cancel.Text = sLX_General(11)

        lbl_Head.Text = sLX_DB_Update(1)
        btn_Update.Text = sLX_DB_Update(2)
        ' The progress handler later overwrites this prompt with the kilobyte readout.
        lbl_Confirmation.Text = sLX_DB_Update(3)

    End Sub
End Class
