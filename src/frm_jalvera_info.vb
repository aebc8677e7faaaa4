''' <summary>
''' Shows an about and registration box, loading customer name, customer number, license key and
''' license date from a tab-separated ini file under the application data folder. The load handler
''' stores these in module-level variables and runs License_DateDecode. It then calls Language_Set,
''' which builds every caption from the sLX_General text tables and those values. Last, it switches
''' label visibility by bShareware. The remaining handlers close the form or pass a mail or web
''' address to BASIC_Open.
''' </summary>
Public Class frm_jalvera_info

    Private Sub frm_jalvera_info_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sFName = sAppDataFolder & "\PneumaCalc\rpcreg.ini"
        ' Rows 0 to 3 are read from column 1 of the tab-separated file.
        Call DB_Load(sFName, vbTab)
        ' These module-level values are read back by Language_Set, so assigning them here, before
        ' that call, is what puts the customer name and number on the labels.
        sKdName = sDB_Field(0, 1)
        sKdNr = sDB_Field(1, 1)
        sLicenseKey = sDB_Field(2, 1)
        sLicenseDate = sDB_Field(3, 1)
        License_DateDecode()

        ' Must run after sLicenseDate2 is set, because Language_Set shows it.
        Call Language_Set()

        ' lbl_Reg and lbl_Starts stay visible in both modes.
        If bShareware = False Then
            ' When licensed, the shareware notice is hidden and the four customer and license
            ' labels are shown; the else branch is the exact inverse.
            lbl_Shareware.Visible = False
            lbl_Kunde.Visible = True
            lbl_Kd_Nr.Visible = True
            lbl_Lic_Nr.Visible = True
            lbl_Lic_Expired.Visible = True
        Else
            lbl_Shareware.Visible = True
            lbl_Kunde.Visible = False
            lbl_Kd_Nr.Visible = False
            lbl_Lic_Nr.Visible = False
            lbl_Lic_Expired.Visible = False
        End If

    End Sub

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        Me.Close()
    End Sub

    Private Sub llbl_email_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbl_Email.LinkClicked
        Call BASIC_Open("mailto:info@vendor.example")
    End Sub

    Private Sub llbl_Web_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbl_Web.LinkClicked
        Call BASIC_Open("http://www.vendor.example")
    End Sub


    Private Sub Language_Set()

        Me.Text = sLX_General(1)
        lbl_ProgName.Text = sLX_General(1)
        lbl_Version.Text = sLX_General(2) & Application.ProductVersion & "  (14.10.2015)"
        lbl_DB_Version.Text = sLX_General(25) & iDB_FileVersion.ToString
        lbl_Copyright.Text = sLX_General(3)
        lbl_Rights.Text = sLX_General(4)
        lbl_Reg.Text = sLX_General(5)
        lbl_Shareware.Text = sLX_Main_ToolBar(3)
        lbl_Kunde.Text = sKdName
        lbl_Kd_Nr.Text = sLX_General(6) & sKdNr
        ' The run counter lRuns is appended as a plain number after its caption text.
        lbl_Starts.Text = sLX_General(8) & lRuns.ToString
        lbl_Contact.Text = sLX_General(9)
        ' Val gives 0 for an empty or non-numeric sLicNr, so that case takes this branch.
        If (Val(sLicNr) < 71) Then
            lbl_Lic_Nr.Text = sLX_General(7) & sLicNr
            lbl_Lic_Expired.Text = sLX_General(17) & sLX_General(18)
        Else
            lbl_Lic_Nr.Text = "(" & sLX_General(16) & ")"
            lbl_Lic_Expired.Text = sLX_General(17) & sLicenseDate2
            ' Only this branch recolours the expiry label; the other branch leaves its colour
            ' untouched.
            If (bLic_STE_Expired) Then
                lbl_Lic_Expired.ForeColor = Color.Firebrick
            End If
        End If
        btn_OK.Text = sLX_General(10)    ' OK

    End Sub


End Class
