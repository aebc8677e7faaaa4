<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_basic_iupdate
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_basic_iupdate))
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.lbl_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.btn_Update = New System.Windows.Forms.Button()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.Panel_ButtonbarTopbar = New System.Windows.Forms.Panel()
        Me.lbl_Confirmation = New System.Windows.Forms.Label()
        Me.txt_Info = New System.Windows.Forms.TextBox()
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 76)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(380, 19)
        Me.ProgressBar1.TabIndex = 0
        '
        'Panel_Head
        '
        Me.Panel_Head.BackgroundImage = My.Resources.Resources.woodbar3_80x37
        Me.Panel_Head.Controls.Add(Me.lbl_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(530, 37)
        Me.Panel_Head.TabIndex = 16
        '
        'lbl_Head
        '
        Me.lbl_Head.AutoSize = True
        Me.lbl_Head.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Head.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.lbl_Head.Location = New System.Drawing.Point(48, 10)
        Me.lbl_Head.Name = "lbl_Head"
        Me.lbl_Head.Size = New System.Drawing.Size(182, 23)
        Me.lbl_Head.TabIndex = 1
        Me.lbl_Head.Text = "_DATENBANK-UPDATE"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.update_16
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(12, 8)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(24, 24)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.Black
        Me.Panel_Buttonbar.Controls.Add(Me.btn_Update)
        Me.Panel_Buttonbar.Controls.Add(Me.btn_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.btn_OK)
        Me.Panel_Buttonbar.Controls.Add(Me.Panel_ButtonbarTopbar)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 153)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(530, 50)
        Me.Panel_Buttonbar.TabIndex = 17
        '
        'btn_Update
        '
        Me.btn_Update.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Update.Image = My.Resources.Resources.update_16
        Me.btn_Update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Update.Location = New System.Drawing.Point(275, 10)
        Me.btn_Update.Name = "btn_Update"
        Me.btn_Update.Size = New System.Drawing.Size(116, 26)
        Me.btn_Update.TabIndex = 9
        Me.btn_Update.Text = "_Update starten"
        Me.btn_Update.UseVisualStyleBackColor = True
        '
        'btn_Cancel
        '
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Image = My.Resources.Resources.cancel_16
        Me.btn_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Cancel.Location = New System.Drawing.Point(154, 10)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.btn_Cancel.TabIndex = 7
        Me.btn_Cancel.Text = "_Abbrechen"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'btn_OK
        '
        Me.btn_OK.Image = My.Resources.Resources.accept_16
        Me.btn_OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_OK.Location = New System.Drawing.Point(275, 10)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(116, 26)
        Me.btn_OK.TabIndex = 8
        Me.btn_OK.Text = "_OK"
        Me.btn_OK.UseVisualStyleBackColor = True
        '
        'Panel_ButtonbarTopbar
        '
        Me.Panel_ButtonbarTopbar.BackgroundImage = My.Resources.Resources.buttonbar_woodbar_8
        Me.Panel_ButtonbarTopbar.Location = New System.Drawing.Point(0, 0)
        Me.Panel_ButtonbarTopbar.Name = "Panel_ButtonbarTopbar"
        Me.Panel_ButtonbarTopbar.Size = New System.Drawing.Size(530, 8)
        Me.Panel_ButtonbarTopbar.TabIndex = 5
        '
        'lbl_Confirmation
        '
        Me.lbl_Confirmation.AutoSize = True
        Me.lbl_Confirmation.ForeColor = System.Drawing.Color.DarkGray
        Me.lbl_Confirmation.Location = New System.Drawing.Point(12, 50)
        Me.lbl_Confirmation.Name = "lbl_Confirmation"
        Me.lbl_Confirmation.Size = New System.Drawing.Size(391, 13)
        Me.lbl_Confirmation.TabIndex = 18
        Me.lbl_Confirmation.Text = "_Bitte bestätigen Sie, dass Sie das Update der Zylinderdatenbank starten wollen. "
        '
        'txt_Info
        '
        Me.txt_Info.BackColor = System.Drawing.Color.Black
        Me.txt_Info.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_Info.Enabled = False
        Me.txt_Info.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txt_Info.Location = New System.Drawing.Point(12, 76)
        Me.txt_Info.Multiline = True
        Me.txt_Info.Name = "txt_Info"
        Me.txt_Info.Size = New System.Drawing.Size(379, 59)
        Me.txt_Info.TabIndex = 20
        Me.txt_Info.Text = "_Die Zylinderdatenbank wurde auf Version..."
        '
        'frm_basic_iupdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(406, 198)
        Me.Controls.Add(Me.lbl_Confirmation)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.txt_Info)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_basic_iupdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_basic_iupdate"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents lbl_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents btn_Update As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents Panel_ButtonbarTopbar As System.Windows.Forms.Panel
    Friend WithEvents lbl_Confirmation As System.Windows.Forms.Label
    Friend WithEvents txt_Info As System.Windows.Forms.TextBox
End Class
