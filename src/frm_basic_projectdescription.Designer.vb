<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_basic_projectdescription
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.lbl_Head = New System.Windows.Forms.Label()
        Me.lbl_PDescr0 = New System.Windows.Forms.Label()
        Me.txt_PDescr0 = New System.Windows.Forms.TextBox()
        Me.lbl_PDescr1 = New System.Windows.Forms.Label()
        Me.txt_PDescr1 = New System.Windows.Forms.TextBox()
        Me.lbl_PDescr2 = New System.Windows.Forms.Label()
        Me.txt_PDescr2 = New System.Windows.Forms.TextBox()
        Me.lbl_PDescr3 = New System.Windows.Forms.Label()
        Me.txt_PDescr3 = New System.Windows.Forms.TextBox()
        Me.lbl_PDescr4 = New System.Windows.Forms.Label()
        Me.txt_PDescr4 = New System.Windows.Forms.TextBox()
        Me.lbl_PDescr5 = New System.Windows.Forms.Label()
        Me.txt_PDescr5 = New System.Windows.Forms.TextBox()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.btn_Apply = New System.Windows.Forms.Button()
        Me.btn_Exit = New System.Windows.Forms.Button()
        Me.Panel_ButtonbarTopbar = New System.Windows.Forms.Panel()
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Head
        '
        Me.Panel_Head.BackgroundImage = My.Resources.Resources.headbar_small_1200x22
        Me.Panel_Head.Controls.Add(Me.lbl_Head)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(525, 44)
        '
        'lbl_Head
        '
        Me.lbl_Head.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Head.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Head.ForeColor = System.Drawing.Color.White
        Me.lbl_Head.Location = New System.Drawing.Point(12, 12)
        Me.lbl_Head.Name = "lbl_Head"
        Me.lbl_Head.Size = New System.Drawing.Size(500, 22)
        Me.lbl_Head.Text = "_Projektbeschreibung"
        '
        'lbl_PDescr0
        '
        Me.lbl_PDescr0.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_PDescr0.Location = New System.Drawing.Point(12, 63)
        Me.lbl_PDescr0.Name = "lbl_PDescr0"
        Me.lbl_PDescr0.Size = New System.Drawing.Size(150, 16)
        Me.lbl_PDescr0.Text = "_Beschreibung 0"
        '
        'txt_PDescr0
        '
        Me.txt_PDescr0.Location = New System.Drawing.Point(170, 60)
        Me.txt_PDescr0.Name = "txt_PDescr0"
        Me.txt_PDescr0.Size = New System.Drawing.Size(340, 20)
        Me.txt_PDescr0.TabIndex = 0
        '
        'lbl_PDescr1
        '
        Me.lbl_PDescr1.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_PDescr1.Location = New System.Drawing.Point(12, 91)
        Me.lbl_PDescr1.Name = "lbl_PDescr1"
        Me.lbl_PDescr1.Size = New System.Drawing.Size(150, 16)
        Me.lbl_PDescr1.Text = "_Beschreibung 1"
        '
        'txt_PDescr1
        '
        Me.txt_PDescr1.Location = New System.Drawing.Point(170, 88)
        Me.txt_PDescr1.Name = "txt_PDescr1"
        Me.txt_PDescr1.Size = New System.Drawing.Size(340, 20)
        Me.txt_PDescr1.TabIndex = 1
        '
        'lbl_PDescr2
        '
        Me.lbl_PDescr2.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_PDescr2.Location = New System.Drawing.Point(12, 119)
        Me.lbl_PDescr2.Name = "lbl_PDescr2"
        Me.lbl_PDescr2.Size = New System.Drawing.Size(150, 16)
        Me.lbl_PDescr2.Text = "_Beschreibung 2"
        '
        'txt_PDescr2
        '
        Me.txt_PDescr2.Location = New System.Drawing.Point(170, 116)
        Me.txt_PDescr2.Name = "txt_PDescr2"
        Me.txt_PDescr2.Size = New System.Drawing.Size(340, 20)
        Me.txt_PDescr2.TabIndex = 2
        '
        'lbl_PDescr3
        '
        Me.lbl_PDescr3.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_PDescr3.Location = New System.Drawing.Point(12, 147)
        Me.lbl_PDescr3.Name = "lbl_PDescr3"
        Me.lbl_PDescr3.Size = New System.Drawing.Size(150, 16)
        Me.lbl_PDescr3.Text = "_Beschreibung 3"
        '
        'txt_PDescr3
        '
        Me.txt_PDescr3.Location = New System.Drawing.Point(170, 144)
        Me.txt_PDescr3.Name = "txt_PDescr3"
        Me.txt_PDescr3.Size = New System.Drawing.Size(340, 20)
        Me.txt_PDescr3.TabIndex = 3
        '
        'lbl_PDescr4
        '
        Me.lbl_PDescr4.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_PDescr4.Location = New System.Drawing.Point(12, 175)
        Me.lbl_PDescr4.Name = "lbl_PDescr4"
        Me.lbl_PDescr4.Size = New System.Drawing.Size(150, 16)
        Me.lbl_PDescr4.Text = "_Beschreibung 4"
        '
        'txt_PDescr4
        '
        Me.txt_PDescr4.Location = New System.Drawing.Point(170, 172)
        Me.txt_PDescr4.Name = "txt_PDescr4"
        Me.txt_PDescr4.Size = New System.Drawing.Size(340, 20)
        Me.txt_PDescr4.TabIndex = 4
        '
        'lbl_PDescr5
        '
        Me.lbl_PDescr5.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_PDescr5.Location = New System.Drawing.Point(12, 203)
        Me.lbl_PDescr5.Name = "lbl_PDescr5"
        Me.lbl_PDescr5.Size = New System.Drawing.Size(150, 16)
        Me.lbl_PDescr5.Text = "_Beschreibung 5"
        '
        'txt_PDescr5
        '
        Me.txt_PDescr5.Location = New System.Drawing.Point(170, 200)
        Me.txt_PDescr5.Name = "txt_PDescr5"
        Me.txt_PDescr5.Size = New System.Drawing.Size(340, 80)
        Me.txt_PDescr5.TabIndex = 5
        Me.txt_PDescr5.Multiline = True
        Me.txt_PDescr5.AcceptsReturn = True
        Me.txt_PDescr5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.Black
        Me.Panel_Buttonbar.Controls.Add(Me.btn_Apply)
        Me.Panel_Buttonbar.Controls.Add(Me.btn_Exit)
        Me.Panel_Buttonbar.Controls.Add(Me.Panel_ButtonbarTopbar)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 292)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(525, 50)
        '
        'btn_Apply
        '
        Me.btn_Apply.Image = My.Resources.Resources.accept_16
        Me.btn_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Apply.Location = New System.Drawing.Point(399, 14)
        Me.btn_Apply.Name = "btn_Apply"
        Me.btn_Apply.Size = New System.Drawing.Size(116, 26)
        Me.btn_Apply.TabIndex = 7
        Me.btn_Apply.Text = "_OK"
        Me.btn_Apply.UseVisualStyleBackColor = True
        '
        'btn_Exit
        '
        Me.btn_Exit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Exit.Image = My.Resources.Resources.cancel_16
        Me.btn_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Exit.Location = New System.Drawing.Point(279, 14)
        Me.btn_Exit.Name = "btn_Exit"
        Me.btn_Exit.Size = New System.Drawing.Size(116, 26)
        Me.btn_Exit.TabIndex = 6
        Me.btn_Exit.Text = "_Abbrechen"
        Me.btn_Exit.UseVisualStyleBackColor = True
        '
        'Panel_ButtonbarTopbar
        '
        Me.Panel_ButtonbarTopbar.BackgroundImage = My.Resources.Resources.buttonbar_topbar_8
        Me.Panel_ButtonbarTopbar.Location = New System.Drawing.Point(0, 0)
        Me.Panel_ButtonbarTopbar.Name = "Panel_ButtonbarTopbar"
        Me.Panel_ButtonbarTopbar.Size = New System.Drawing.Size(525, 8)
        '
        'frm_basic_projectdescription
        '
        Me.AcceptButton = Me.btn_Apply
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.btn_Exit
        Me.ClientSize = New System.Drawing.Size(524, 342)
        Me.Controls.Add(Me.Panel_Head)
        Me.Controls.Add(Me.lbl_PDescr0)
        Me.Controls.Add(Me.txt_PDescr0)
        Me.Controls.Add(Me.lbl_PDescr1)
        Me.Controls.Add(Me.txt_PDescr1)
        Me.Controls.Add(Me.lbl_PDescr2)
        Me.Controls.Add(Me.txt_PDescr2)
        Me.Controls.Add(Me.lbl_PDescr3)
        Me.Controls.Add(Me.txt_PDescr3)
        Me.Controls.Add(Me.lbl_PDescr4)
        Me.Controls.Add(Me.txt_PDescr4)
        Me.Controls.Add(Me.lbl_PDescr5)
        Me.Controls.Add(Me.txt_PDescr5)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_basic_projectdescription"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_basic_projectdescription"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents lbl_Head As System.Windows.Forms.Label
    Friend WithEvents lbl_PDescr0 As System.Windows.Forms.Label
    Friend WithEvents txt_PDescr0 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PDescr1 As System.Windows.Forms.Label
    Friend WithEvents txt_PDescr1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PDescr2 As System.Windows.Forms.Label
    Friend WithEvents txt_PDescr2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PDescr3 As System.Windows.Forms.Label
    Friend WithEvents txt_PDescr3 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PDescr4 As System.Windows.Forms.Label
    Friend WithEvents txt_PDescr4 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PDescr5 As System.Windows.Forms.Label
    Friend WithEvents txt_PDescr5 As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents btn_Apply As System.Windows.Forms.Button
    Friend WithEvents btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Panel_ButtonbarTopbar As System.Windows.Forms.Panel
End Class
