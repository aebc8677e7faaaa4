<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_jalvera_tool_unitconv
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_jalvera_tool_unitconv))
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.btn_Calc = New System.Windows.Forms.Button()
        Me.Panel_ButtonbarTopbar = New System.Windows.Forms.Panel()
        Me.ToolTip_Unit_PI = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip_Unit_PR = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel_Arrow = New System.Windows.Forms.Panel()
        Me.Label_Head_Input = New System.Windows.Forms.Label()
        Me.Panel_Result = New System.Windows.Forms.Panel()
        Me.RLabel_Result = New System.Windows.Forms.Label()
        Me.Label_Result_Unit = New System.Windows.Forms.Label()
        Me.Label_Result = New System.Windows.Forms.Label()
        Me.Panel_Input = New System.Windows.Forms.Panel()
        Me.Label_Input_Unit = New System.Windows.Forms.Label()
        Me.TextBox_Input = New System.Windows.Forms.TextBox()
        Me.Label_Input = New System.Windows.Forms.Label()
        Me.ComboBox_Unit_Input = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Unit_Result = New System.Windows.Forms.ComboBox()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.lbl_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel_Result.SuspendLayout()
        Me.Panel_Input.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.Black
        Me.Panel_Buttonbar.Controls.Add(Me.btn_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.btn_Calc)
        Me.Panel_Buttonbar.Controls.Add(Me.Panel_ButtonbarTopbar)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 175)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(381, 50)
        Me.Panel_Buttonbar.TabIndex = 21
        '
        'btn_Cancel
        '
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Image = My.Resources.Resources.cancel_16
        Me.btn_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Cancel.Location = New System.Drawing.Point(114, 10)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.btn_Cancel.TabIndex = 71
        Me.btn_Cancel.TabStop = False
        Me.btn_Cancel.Text = "_Abbrechen"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'btn_Calc
        '
        Me.btn_Calc.Image = My.Resources.Resources.calc_16
        Me.btn_Calc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Calc.Location = New System.Drawing.Point(236, 10)
        Me.btn_Calc.Name = "btn_Calc"
        Me.btn_Calc.Size = New System.Drawing.Size(116, 26)
        Me.btn_Calc.TabIndex = 72
        Me.btn_Calc.TabStop = False
        Me.btn_Calc.Text = "_Berechnung"
        Me.btn_Calc.UseVisualStyleBackColor = True
        '
        'Panel_ButtonbarTopbar
        '
        Me.Panel_ButtonbarTopbar.BackgroundImage = My.Resources.Resources.buttonbar_woodbar_8
        Me.Panel_ButtonbarTopbar.Location = New System.Drawing.Point(0, 0)
        Me.Panel_ButtonbarTopbar.Name = "Panel_ButtonbarTopbar"
        Me.Panel_ButtonbarTopbar.Size = New System.Drawing.Size(669, 8)
        Me.Panel_ButtonbarTopbar.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DimGray
        Me.Panel1.BackgroundImage = My.Resources.Resources.bg_wood_800x400
        Me.Panel1.Controls.Add(Me.Panel_Arrow)
        Me.Panel1.Controls.Add(Me.Label_Head_Input)
        Me.Panel1.Controls.Add(Me.Panel_Result)
        Me.Panel1.Controls.Add(Me.Panel_Input)
        Me.Panel1.Controls.Add(Me.ComboBox_Unit_Input)
        Me.Panel1.Controls.Add(Me.ComboBox_Unit_Result)
        Me.Panel1.Location = New System.Drawing.Point(2, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(360, 134)
        Me.Panel1.TabIndex = 19
        '
        'Panel_Arrow
        '
        Me.Panel_Arrow.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Arrow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_Arrow.Location = New System.Drawing.Point(109, 55)
        Me.Panel_Arrow.Name = "Panel_Arrow"
        Me.Panel_Arrow.Size = New System.Drawing.Size(216, 44)
        Me.Panel_Arrow.TabIndex = 58
        '
        'Label_Head_Input
        '
        Me.Label_Head_Input.BackColor = System.Drawing.Color.Black
        Me.Label_Head_Input.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Input.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.Label_Head_Input.Image = My.Resources.Resources.headbar_small_1200x22
        Me.Label_Head_Input.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Head_Input.Location = New System.Drawing.Point(-3, 0)
        Me.Label_Head_Input.Name = "Label_Head_Input"
        Me.Label_Head_Input.Size = New System.Drawing.Size(780, 22)
        Me.Label_Head_Input.TabIndex = 56
        Me.Label_Head_Input.Text = "_  EINHEITENUMRECHNUNG FÜR DRUCK"
        Me.Label_Head_Input.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Result
        '
        Me.Panel_Result.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Result.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Result.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Result.Controls.Add(Me.RLabel_Result)
        Me.Panel_Result.Controls.Add(Me.Label_Result_Unit)
        Me.Panel_Result.Controls.Add(Me.Label_Result)
        Me.Panel_Result.Location = New System.Drawing.Point(18, 100)
        Me.Panel_Result.Name = "Panel_Result"
        Me.Panel_Result.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Result.TabIndex = 51
        '
        'RLabel_Result
        '
        Me.RLabel_Result.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RLabel_Result.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RLabel_Result.ForeColor = System.Drawing.Color.Black
        Me.RLabel_Result.Image = My.Resources.Resources.combo_label_250x22
        Me.RLabel_Result.Location = New System.Drawing.Point(158, 0)
        Me.RLabel_Result.Name = "RLabel_Result"
        Me.RLabel_Result.Size = New System.Drawing.Size(82, 22)
        Me.RLabel_Result.TabIndex = 20
        Me.RLabel_Result.Text = "1"
        Me.RLabel_Result.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Result_Unit
        '
        Me.Label_Result_Unit.BackColor = System.Drawing.Color.Transparent
        Me.Label_Result_Unit.ForeColor = System.Drawing.Color.Black
        Me.Label_Result_Unit.Location = New System.Drawing.Point(240, 1)
        Me.Label_Result_Unit.Name = "Label_Result_Unit"
        Me.Label_Result_Unit.Size = New System.Drawing.Size(60, 18)
        Me.Label_Result_Unit.TabIndex = 18
        Me.Label_Result_Unit.Text = "_mm"
        Me.Label_Result_Unit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Result
        '
        Me.Label_Result.BackColor = System.Drawing.Color.Transparent
        Me.Label_Result.ForeColor = System.Drawing.Color.Black
        Me.Label_Result.Location = New System.Drawing.Point(0, 2)
        Me.Label_Result.Name = "Label_Result"
        Me.Label_Result.Size = New System.Drawing.Size(158, 18)
        Me.Label_Result.TabIndex = 104
        Me.Label_Result.Text = "_Umrechnungswert:"
        Me.Label_Result.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input
        '
        Me.Panel_Input.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Input.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input.Controls.Add(Me.Label_Input_Unit)
        Me.Panel_Input.Controls.Add(Me.TextBox_Input)
        Me.Panel_Input.Controls.Add(Me.Label_Input)
        Me.Panel_Input.Location = New System.Drawing.Point(18, 32)
        Me.Panel_Input.Name = "Panel_Input"
        Me.Panel_Input.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input.TabIndex = 50
        '
        'Label_Input_Unit
        '
        Me.Label_Input_Unit.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_Unit.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_Unit.Location = New System.Drawing.Point(240, 1)
        Me.Label_Input_Unit.Name = "Label_Input_Unit"
        Me.Label_Input_Unit.Size = New System.Drawing.Size(60, 18)
        Me.Label_Input_Unit.TabIndex = 18
        Me.Label_Input_Unit.Text = "_1/min"
        Me.Label_Input_Unit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Input
        '
        Me.TextBox_Input.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input.Location = New System.Drawing.Point(158, 1)
        Me.TextBox_Input.MaxLength = 24
        Me.TextBox_Input.Name = "TextBox_Input"
        Me.TextBox_Input.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_Input.TabIndex = 4
        Me.TextBox_Input.Text = "1"
        Me.TextBox_Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input.WordWrap = False
        '
        'Label_Input
        '
        Me.Label_Input.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input.ForeColor = System.Drawing.Color.Black
        Me.Label_Input.Location = New System.Drawing.Point(0, 2)
        Me.Label_Input.Name = "Label_Input"
        Me.Label_Input.Size = New System.Drawing.Size(158, 18)
        Me.Label_Input.TabIndex = 0
        Me.Label_Input.Text = "_Ausgangswert:"
        Me.Label_Input.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_Unit_Input
        '
        Me.ComboBox_Unit_Input.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_Input.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_Input.FormattingEnabled = True
        Me.ComboBox_Unit_Input.Location = New System.Drawing.Point(256, 32)
        Me.ComboBox_Unit_Input.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_Input.Name = "ComboBox_Unit_Input"
        Me.ComboBox_Unit_Input.Size = New System.Drawing.Size(84, 21)
        Me.ComboBox_Unit_Input.TabIndex = 49
        '
        'ComboBox_Unit_Result
        '
        Me.ComboBox_Unit_Result.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_Result.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_Result.FormattingEnabled = True
        Me.ComboBox_Unit_Result.Location = New System.Drawing.Point(256, 100)
        Me.ComboBox_Unit_Result.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_Result.Name = "ComboBox_Unit_Result"
        Me.ComboBox_Unit_Result.Size = New System.Drawing.Size(84, 21)
        Me.ComboBox_Unit_Result.TabIndex = 54
        '
        'Panel_Head
        '
        Me.Panel_Head.BackgroundImage = My.Resources.Resources.woodbar3_80x37
        Me.Panel_Head.Controls.Add(Me.lbl_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(669, 37)
        Me.Panel_Head.TabIndex = 18
        '
        'lbl_Head
        '
        Me.lbl_Head.AutoSize = True
        Me.lbl_Head.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Head.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.lbl_Head.Location = New System.Drawing.Point(48, 10)
        Me.lbl_Head.Name = "lbl_Head"
        Me.lbl_Head.Size = New System.Drawing.Size(203, 23)
        Me.lbl_Head.TabIndex = 100
        Me.lbl_Head.Text = "_EINHEITENUMRECHNER"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.tool_unitconv_24
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(12, 8)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(24, 24)
        Me.Panel_HeadIcon.TabIndex = 105
        '
        'frm_jalvera_tool_unitconv
        '
        Me.AcceptButton = Me.btn_Calc
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(364, 217)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_jalvera_tool_unitconv"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_jalvera_tool_unitconv"
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel_Result.ResumeLayout(False)
        Me.Panel_Input.ResumeLayout(False)
        Me.Panel_Input.PerformLayout()
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents lbl_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Input As System.Windows.Forms.Panel
    Friend WithEvents Label_Input_Unit As System.Windows.Forms.Label
    Friend WithEvents TextBox_Input As System.Windows.Forms.TextBox
    Friend WithEvents Label_Input As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Unit_Input As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_Result As System.Windows.Forms.Panel
    Friend WithEvents RLabel_Result As System.Windows.Forms.Label
    Friend WithEvents Label_Result_Unit As System.Windows.Forms.Label
    Friend WithEvents Label_Result As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Unit_Result As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_Calc As System.Windows.Forms.Button
    Friend WithEvents Panel_ButtonbarTopbar As System.Windows.Forms.Panel
    Friend WithEvents Label_Head_Input As System.Windows.Forms.Label
    Friend WithEvents ToolTip_Unit_PI As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip_Unit_PR As System.Windows.Forms.ToolTip
    Friend WithEvents Panel_Arrow As System.Windows.Forms.Panel
End Class
