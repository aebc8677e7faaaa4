Public Class frm_jalvera_intro

    Private Sub frm_jalvera_intro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' #### Sets the transparency to this forms background ####
        Me.TransparencyKey = Color.FromArgb(237, 28, 36)

        ' ### Language Management ###
        ' ============================
        Call Language_Set()

        ' lbl_Shareware and lbl_Kunde nearly share a position, so every branch shows exactly one
        ' of them.
        If bShareware = False Then
            If bLic_STE_Expired = True Then
                lbl_Shareware.Visible = True
                ' Must run after Language_Set, since it overwrites the toolbar text set there with
                ' the expiry notice plus date.
                lbl_Shareware.Text = sLX_General(19) & sLicenseDate2
                lbl_Kunde.Visible = False
                lbl_RegInfo.Visible = False
            Else
                lbl_Shareware.Visible = False
                lbl_Kunde.Text = sKdName
                lbl_Kunde.Visible = True
                lbl_RegInfo.Visible = True
            End If
        Else
            lbl_Shareware.Visible = True
            lbl_Kunde.Visible = False
            lbl_RegInfo.Visible = False
        End If

        ' 3500 ms gives about 3.5 seconds before the form closes itself; a click closes it sooner.
        ' The timer of an earlier showing may still run; it starts again from 3.5 s.
        Timer1.Stop()
        Timer1.Interval = 3500
        Timer1.Start()

    End Sub

    Private Sub frm_jalvera_intro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Close()
    End Sub

    Private Sub Language_Set()

        lbl_RegInfo.Text = sLX_General(5)                               ' Dieses Produkt ist lizenziert für:
        lbl_Shareware.Text = sLX_Main_ToolBar(3)                        ' Unregistrierte Shareware-Version
        lbl_Copyright.Text = sLX_General(3)                             ' Copyright 2005-2015
        lbl_Version.Text = sLX_General(2) & "2.0"                       ' Version 2.0

    End Sub

End Class
