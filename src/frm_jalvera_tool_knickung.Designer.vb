<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_jalvera_tool_knickung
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_jalvera_tool_knickung))
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.btn_Calc = New System.Windows.Forms.Button()
        Me.Panel_ButtonbarTopbar = New System.Windows.Forms.Panel()
        Me.ToolTip_Info = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Results = New System.Windows.Forms.Panel()
        Me.Panel_Result2 = New System.Windows.Forms.Panel()
        Me.RLabel_Result2 = New System.Windows.Forms.Label()
        Me.Label_Unit2 = New System.Windows.Forms.Label()
        Me.Label_Result2 = New System.Windows.Forms.Label()
        Me.Panel_Result3 = New System.Windows.Forms.Panel()
        Me.RLabel_Result3 = New System.Windows.Forms.Label()
        Me.Label_Unit3 = New System.Windows.Forms.Label()
        Me.Label_Result3 = New System.Windows.Forms.Label()
        Me.Panel_Result1 = New System.Windows.Forms.Panel()
        Me.RLabel_Result1 = New System.Windows.Forms.Label()
        Me.Label_Unit1 = New System.Windows.Forms.Label()
        Me.Label_Result1 = New System.Windows.Forms.Label()
        Me.Label_Head_Results = New System.Windows.Forms.Label()
        Me.Panel_Input = New System.Windows.Forms.Panel()
        Me.Panel_Input_KS_RQ = New System.Windows.Forms.Panel()
        Me.RadioButton_KS_Hex = New System.Windows.Forms.RadioButton()
        Me.RadioButton_KS_Q = New System.Windows.Forms.RadioButton()
        Me.RadioButton_KS_R = New System.Windows.Forms.RadioButton()
        Me.Panel_Input4 = New System.Windows.Forms.Panel()
        Me.Label_Input_Unit4 = New System.Windows.Forms.Label()
        Me.TextBox_Input4 = New System.Windows.Forms.TextBox()
        Me.Label_Input4 = New System.Windows.Forms.Label()
        Me.btn_Info_Fr = New System.Windows.Forms.Button()
        Me.Panel_Input3 = New System.Windows.Forms.Panel()
        Me.Label_Input_Unit3 = New System.Windows.Forms.Label()
        Me.TextBox_Input3 = New System.Windows.Forms.TextBox()
        Me.Label_Input3 = New System.Windows.Forms.Label()
        Me.Panel_Input2 = New System.Windows.Forms.Panel()
        Me.Label_Input_Unit2 = New System.Windows.Forms.Label()
        Me.TextBox_Input2 = New System.Windows.Forms.TextBox()
        Me.Label_Input2 = New System.Windows.Forms.Label()
        Me.Panel_Input1 = New System.Windows.Forms.Panel()
        Me.Label_Input_Unit1 = New System.Windows.Forms.Label()
        Me.TextBox_Input1 = New System.Windows.Forms.TextBox()
        Me.Label_Input1 = New System.Windows.Forms.Label()
        Me.Label_Head_Input = New System.Windows.Forms.Label()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.lbl_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Results.SuspendLayout()
        Me.Panel_Result2.SuspendLayout()
        Me.Panel_Result3.SuspendLayout()
        Me.Panel_Result1.SuspendLayout()
        Me.Panel_Input.SuspendLayout()
        Me.Panel_Input_KS_RQ.SuspendLayout()
        Me.Panel_Input4.SuspendLayout()
        Me.Panel_Input3.SuspendLayout()
        Me.Panel_Input2.SuspendLayout()
        Me.Panel_Input1.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.Black
        Me.Panel_Buttonbar.Controls.Add(Me.btn_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.btn_Calc)
        Me.Panel_Buttonbar.Controls.Add(Me.Panel_ButtonbarTopbar)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 249)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(654, 42)
        Me.Panel_Buttonbar.TabIndex = 20
        '
        'btn_Cancel
        '
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Image = My.Resources.Resources.cancel_16
        Me.btn_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Cancel.Location = New System.Drawing.Point(400, 10)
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
        Me.btn_Calc.Location = New System.Drawing.Point(522, 10)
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
        'Panel_Results
        '
        Me.Panel_Results.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Panel_Results.BackgroundImage = My.Resources.Resources.bg_wood_800x400
        Me.Panel_Results.Controls.Add(Me.Panel_Result2)
        Me.Panel_Results.Controls.Add(Me.Panel_Result3)
        Me.Panel_Results.Controls.Add(Me.Panel_Result1)
        Me.Panel_Results.Controls.Add(Me.Label_Head_Results)
        Me.Panel_Results.Location = New System.Drawing.Point(325, 39)
        Me.Panel_Results.Name = "Panel_Results"
        Me.Panel_Results.Size = New System.Drawing.Size(321, 208)
        Me.Panel_Results.TabIndex = 22
        '
        'Panel_Result2
        '
        Me.Panel_Result2.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Result2.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Result2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Result2.Controls.Add(Me.RLabel_Result2)
        Me.Panel_Result2.Controls.Add(Me.Label_Unit2)
        Me.Panel_Result2.Controls.Add(Me.Label_Result2)
        Me.Panel_Result2.Location = New System.Drawing.Point(8, 56)
        Me.Panel_Result2.Name = "Panel_Result2"
        Me.Panel_Result2.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Result2.TabIndex = 50
        '
        'RLabel_Result2
        '
        Me.RLabel_Result2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RLabel_Result2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RLabel_Result2.ForeColor = System.Drawing.Color.Black
        Me.RLabel_Result2.Image = My.Resources.Resources.combo_label_250x22
        Me.RLabel_Result2.Location = New System.Drawing.Point(178, 0)
        Me.RLabel_Result2.Name = "RLabel_Result2"
        Me.RLabel_Result2.Size = New System.Drawing.Size(82, 22)
        Me.RLabel_Result2.TabIndex = 21
        Me.RLabel_Result2.Text = "1"
        Me.RLabel_Result2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Unit2
        '
        Me.Label_Unit2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Unit2.ForeColor = System.Drawing.Color.Black
        Me.Label_Unit2.Location = New System.Drawing.Point(260, 1)
        Me.Label_Unit2.Name = "Label_Unit2"
        Me.Label_Unit2.Size = New System.Drawing.Size(40, 18)
        Me.Label_Unit2.TabIndex = 18
        Me.Label_Unit2.Text = "_cm^4"
        Me.Label_Unit2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Result2
        '
        Me.Label_Result2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Result2.ForeColor = System.Drawing.Color.Black
        Me.Label_Result2.Location = New System.Drawing.Point(0, 2)
        Me.Label_Result2.Name = "Label_Result2"
        Me.Label_Result2.Size = New System.Drawing.Size(178, 18)
        Me.Label_Result2.TabIndex = 105
        Me.Label_Result2.Text = "_Erforderliches Flächenmoment I:"
        Me.Label_Result2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Result3
        '
        Me.Panel_Result3.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Result3.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Result3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Result3.Controls.Add(Me.RLabel_Result3)
        Me.Panel_Result3.Controls.Add(Me.Label_Unit3)
        Me.Panel_Result3.Controls.Add(Me.Label_Result3)
        Me.Panel_Result3.Location = New System.Drawing.Point(8, 80)
        Me.Panel_Result3.Name = "Panel_Result3"
        Me.Panel_Result3.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Result3.TabIndex = 49
        '
        'RLabel_Result3
        '
        Me.RLabel_Result3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RLabel_Result3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RLabel_Result3.ForeColor = System.Drawing.Color.Black
        Me.RLabel_Result3.Image = My.Resources.Resources.combo_label_250x22
        Me.RLabel_Result3.Location = New System.Drawing.Point(178, 0)
        Me.RLabel_Result3.Name = "RLabel_Result3"
        Me.RLabel_Result3.Size = New System.Drawing.Size(82, 22)
        Me.RLabel_Result3.TabIndex = 19
        Me.RLabel_Result3.Text = "1"
        Me.RLabel_Result3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Unit3
        '
        Me.Label_Unit3.BackColor = System.Drawing.Color.Transparent
        Me.Label_Unit3.ForeColor = System.Drawing.Color.Black
        Me.Label_Unit3.Location = New System.Drawing.Point(260, 1)
        Me.Label_Unit3.Name = "Label_Unit3"
        Me.Label_Unit3.Size = New System.Drawing.Size(40, 18)
        Me.Label_Unit3.TabIndex = 18
        Me.Label_Unit3.Text = "_mm"
        Me.Label_Unit3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Result3
        '
        Me.Label_Result3.BackColor = System.Drawing.Color.Transparent
        Me.Label_Result3.ForeColor = System.Drawing.Color.Black
        Me.Label_Result3.Location = New System.Drawing.Point(0, 2)
        Me.Label_Result3.Name = "Label_Result3"
        Me.Label_Result3.Size = New System.Drawing.Size(178, 18)
        Me.Label_Result3.TabIndex = 106
        Me.Label_Result3.Text = "Erf. Durchm. der Kolbenstange dKS:"
        Me.Label_Result3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Result1
        '
        Me.Panel_Result1.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Result1.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Result1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Result1.Controls.Add(Me.RLabel_Result1)
        Me.Panel_Result1.Controls.Add(Me.Label_Unit1)
        Me.Panel_Result1.Controls.Add(Me.Label_Result1)
        Me.Panel_Result1.Location = New System.Drawing.Point(8, 32)
        Me.Panel_Result1.Name = "Panel_Result1"
        Me.Panel_Result1.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Result1.TabIndex = 48
        '
        'RLabel_Result1
        '
        Me.RLabel_Result1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RLabel_Result1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RLabel_Result1.ForeColor = System.Drawing.Color.Black
        Me.RLabel_Result1.Image = My.Resources.Resources.combo_label_250x22
        Me.RLabel_Result1.Location = New System.Drawing.Point(178, 0)
        Me.RLabel_Result1.Name = "RLabel_Result1"
        Me.RLabel_Result1.Size = New System.Drawing.Size(82, 22)
        Me.RLabel_Result1.TabIndex = 20
        Me.RLabel_Result1.Text = "1"
        Me.RLabel_Result1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Unit1
        '
        Me.Label_Unit1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Unit1.ForeColor = System.Drawing.Color.Black
        Me.Label_Unit1.Location = New System.Drawing.Point(260, 1)
        Me.Label_Unit1.Name = "Label_Unit1"
        Me.Label_Unit1.Size = New System.Drawing.Size(40, 18)
        Me.Label_Unit1.TabIndex = 18
        Me.Label_Unit1.Text = "_mm"
        Me.Label_Unit1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Result1
        '
        Me.Label_Result1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Result1.ForeColor = System.Drawing.Color.Black
        Me.Label_Result1.Location = New System.Drawing.Point(0, 2)
        Me.Label_Result1.Name = "Label_Result1"
        Me.Label_Result1.Size = New System.Drawing.Size(178, 18)
        Me.Label_Result1.TabIndex = 104
        Me.Label_Result1.Text = "_Knicklänge lK:"
        Me.Label_Result1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Head_Results
        '
        Me.Label_Head_Results.BackColor = System.Drawing.Color.Black
        Me.Label_Head_Results.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Results.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.Label_Head_Results.Image = My.Resources.Resources.headbar_small_1200x22
        Me.Label_Head_Results.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Head_Results.Location = New System.Drawing.Point(-3, 0)
        Me.Label_Head_Results.Name = "Label_Head_Results"
        Me.Label_Head_Results.Size = New System.Drawing.Size(780, 22)
        Me.Label_Head_Results.TabIndex = 56
        Me.Label_Head_Results.Text = "_  ERGEBNISSE"
        Me.Label_Head_Results.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Input
        '
        Me.Panel_Input.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Panel_Input.BackgroundImage = My.Resources.Resources.bg_wood_800x400
        Me.Panel_Input.Controls.Add(Me.Panel_Input_KS_RQ)
        Me.Panel_Input.Controls.Add(Me.Panel_Input4)
        Me.Panel_Input.Controls.Add(Me.btn_Info_Fr)
        Me.Panel_Input.Controls.Add(Me.Panel_Input3)
        Me.Panel_Input.Controls.Add(Me.Panel_Input2)
        Me.Panel_Input.Controls.Add(Me.Panel_Input1)
        Me.Panel_Input.Controls.Add(Me.Label_Head_Input)
        Me.Panel_Input.Location = New System.Drawing.Point(2, 39)
        Me.Panel_Input.Name = "Panel_Input"
        Me.Panel_Input.Size = New System.Drawing.Size(321, 208)
        Me.Panel_Input.TabIndex = 21
        '
        'Panel_Input_KS_RQ
        '
        Me.Panel_Input_KS_RQ.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_KS_RQ.Controls.Add(Me.RadioButton_KS_Hex)
        Me.Panel_Input_KS_RQ.Controls.Add(Me.RadioButton_KS_Q)
        Me.Panel_Input_KS_RQ.Controls.Add(Me.RadioButton_KS_R)
        Me.Panel_Input_KS_RQ.Location = New System.Drawing.Point(8, 140)
        Me.Panel_Input_KS_RQ.Name = "Panel_Input_KS_RQ"
        Me.Panel_Input_KS_RQ.Size = New System.Drawing.Size(200, 65)
        Me.Panel_Input_KS_RQ.TabIndex = 64
        '
        'RadioButton_KS_Hex
        '
        Me.RadioButton_KS_Hex.AutoSize = True
        Me.RadioButton_KS_Hex.Location = New System.Drawing.Point(2, 43)
        Me.RadioButton_KS_Hex.Name = "RadioButton_KS_Hex"
        Me.RadioButton_KS_Hex.Size = New System.Drawing.Size(154, 17)
        Me.RadioButton_KS_Hex.TabIndex = 21
        Me.RadioButton_KS_Hex.Text = "_hexagonale Kolbenstange"
        Me.RadioButton_KS_Hex.UseVisualStyleBackColor = True
        '
        'RadioButton_KS_Q
        '
        Me.RadioButton_KS_Q.AutoSize = True
        Me.RadioButton_KS_Q.Location = New System.Drawing.Point(2, 23)
        Me.RadioButton_KS_Q.Name = "RadioButton_KS_Q"
        Me.RadioButton_KS_Q.Size = New System.Drawing.Size(160, 17)
        Me.RadioButton_KS_Q.TabIndex = 20
        Me.RadioButton_KS_Q.Text = "_quadratische Kolbenstange"
        Me.RadioButton_KS_Q.UseVisualStyleBackColor = True
        '
        'RadioButton_KS_R
        '
        Me.RadioButton_KS_R.AutoSize = True
        Me.RadioButton_KS_R.Checked = True
        Me.RadioButton_KS_R.Location = New System.Drawing.Point(2, 3)
        Me.RadioButton_KS_R.Name = "RadioButton_KS_R"
        Me.RadioButton_KS_R.Size = New System.Drawing.Size(126, 17)
        Me.RadioButton_KS_R.TabIndex = 19
        Me.RadioButton_KS_R.TabStop = True
        Me.RadioButton_KS_R.Text = "_runde Kolbenstange"
        Me.RadioButton_KS_R.UseVisualStyleBackColor = True
        '
        'Panel_Input4
        '
        Me.Panel_Input4.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input4.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Input4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input4.Controls.Add(Me.Label_Input_Unit4)
        Me.Panel_Input4.Controls.Add(Me.TextBox_Input4)
        Me.Panel_Input4.Controls.Add(Me.Label_Input4)
        Me.Panel_Input4.Location = New System.Drawing.Point(8, 104)
        Me.Panel_Input4.Name = "Panel_Input4"
        Me.Panel_Input4.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input4.TabIndex = 61
        '
        'Label_Input_Unit4
        '
        Me.Label_Input_Unit4.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_Unit4.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_Unit4.Location = New System.Drawing.Point(260, 1)
        Me.Label_Input_Unit4.Name = "Label_Input_Unit4"
        Me.Label_Input_Unit4.Size = New System.Drawing.Size(40, 18)
        Me.Label_Input_Unit4.TabIndex = 18
        Me.Label_Input_Unit4.Text = "_"
        Me.Label_Input_Unit4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Input4
        '
        Me.TextBox_Input4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input4.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input4.Location = New System.Drawing.Point(178, 1)
        Me.TextBox_Input4.MaxLength = 16
        Me.TextBox_Input4.Name = "TextBox_Input4"
        Me.TextBox_Input4.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_Input4.TabIndex = 201
        Me.TextBox_Input4.Text = "5"
        Me.TextBox_Input4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input4.WordWrap = False
        '
        'Label_Input4
        '
        Me.Label_Input4.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input4.ForeColor = System.Drawing.Color.Black
        Me.Label_Input4.Location = New System.Drawing.Point(0, 2)
        Me.Label_Input4.Name = "Label_Input4"
        Me.Label_Input4.Size = New System.Drawing.Size(178, 18)
        Me.Label_Input4.TabIndex = 102
        Me.Label_Input4.Text = "_Sicherheitsbeiwert S:"
        Me.Label_Input4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_Info_Fr
        '
        Me.btn_Info_Fr.Image = My.Resources.Resources.infobubble_16
        Me.btn_Info_Fr.Location = New System.Drawing.Point(266, 127)
        Me.btn_Info_Fr.Name = "btn_Info_Fr"
        Me.btn_Info_Fr.Size = New System.Drawing.Size(48, 24)
        Me.btn_Info_Fr.TabIndex = 60
        Me.btn_Info_Fr.TabStop = False
        Me.btn_Info_Fr.UseVisualStyleBackColor = True
        '
        'Panel_Input3
        '
        Me.Panel_Input3.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input3.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Input3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input3.Controls.Add(Me.Label_Input_Unit3)
        Me.Panel_Input3.Controls.Add(Me.TextBox_Input3)
        Me.Panel_Input3.Controls.Add(Me.Label_Input3)
        Me.Panel_Input3.Location = New System.Drawing.Point(8, 80)
        Me.Panel_Input3.Name = "Panel_Input3"
        Me.Panel_Input3.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input3.TabIndex = 50
        '
        'Label_Input_Unit3
        '
        Me.Label_Input_Unit3.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_Unit3.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_Unit3.Location = New System.Drawing.Point(260, 1)
        Me.Label_Input_Unit3.Name = "Label_Input_Unit3"
        Me.Label_Input_Unit3.Size = New System.Drawing.Size(40, 18)
        Me.Label_Input_Unit3.TabIndex = 18
        Me.Label_Input_Unit3.Text = "N/mm²"
        Me.Label_Input_Unit3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Input3
        '
        Me.TextBox_Input3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input3.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input3.Location = New System.Drawing.Point(178, 1)
        Me.TextBox_Input3.MaxLength = 16
        Me.TextBox_Input3.Name = "TextBox_Input3"
        Me.TextBox_Input3.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_Input3.TabIndex = 201
        Me.TextBox_Input3.Text = "210000"
        Me.TextBox_Input3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input3.WordWrap = False
        '
        'Label_Input3
        '
        Me.Label_Input3.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input3.ForeColor = System.Drawing.Color.Black
        Me.Label_Input3.Location = New System.Drawing.Point(0, 2)
        Me.Label_Input3.Name = "Label_Input3"
        Me.Label_Input3.Size = New System.Drawing.Size(178, 18)
        Me.Label_Input3.TabIndex = 102
        Me.Label_Input3.Text = "_E-Modul der Kolbenstange:"
        Me.Label_Input3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input2
        '
        Me.Panel_Input2.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input2.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Input2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input2.Controls.Add(Me.Label_Input_Unit2)
        Me.Panel_Input2.Controls.Add(Me.TextBox_Input2)
        Me.Panel_Input2.Controls.Add(Me.Label_Input2)
        Me.Panel_Input2.Location = New System.Drawing.Point(8, 56)
        Me.Panel_Input2.Name = "Panel_Input2"
        Me.Panel_Input2.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input2.TabIndex = 49
        '
        'Label_Input_Unit2
        '
        Me.Label_Input_Unit2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_Unit2.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_Unit2.Location = New System.Drawing.Point(260, 1)
        Me.Label_Input_Unit2.Name = "Label_Input_Unit2"
        Me.Label_Input_Unit2.Size = New System.Drawing.Size(40, 18)
        Me.Label_Input_Unit2.TabIndex = 18
        Me.Label_Input_Unit2.Text = "_mm"
        Me.Label_Input_Unit2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Input2
        '
        Me.TextBox_Input2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input2.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input2.Location = New System.Drawing.Point(178, 1)
        Me.TextBox_Input2.MaxLength = 16
        Me.TextBox_Input2.Name = "TextBox_Input2"
        Me.TextBox_Input2.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_Input2.TabIndex = 202
        Me.TextBox_Input2.Text = "100"
        Me.TextBox_Input2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input2.WordWrap = False
        '
        'Label_Input2
        '
        Me.Label_Input2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input2.ForeColor = System.Drawing.Color.Black
        Me.Label_Input2.Location = New System.Drawing.Point(0, 2)
        Me.Label_Input2.Name = "Label_Input2"
        Me.Label_Input2.Size = New System.Drawing.Size(178, 18)
        Me.Label_Input2.TabIndex = 103
        Me.Label_Input2.Text = "_Hublänge:"
        Me.Label_Input2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input1
        '
        Me.Panel_Input1.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input1.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Input1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input1.Controls.Add(Me.Label_Input_Unit1)
        Me.Panel_Input1.Controls.Add(Me.TextBox_Input1)
        Me.Panel_Input1.Controls.Add(Me.Label_Input1)
        Me.Panel_Input1.Location = New System.Drawing.Point(8, 32)
        Me.Panel_Input1.Name = "Panel_Input1"
        Me.Panel_Input1.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input1.TabIndex = 48
        '
        'Label_Input_Unit1
        '
        Me.Label_Input_Unit1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_Unit1.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_Unit1.Location = New System.Drawing.Point(260, 1)
        Me.Label_Input_Unit1.Name = "Label_Input_Unit1"
        Me.Label_Input_Unit1.Size = New System.Drawing.Size(40, 18)
        Me.Label_Input_Unit1.TabIndex = 18
        Me.Label_Input_Unit1.Text = "_N"
        Me.Label_Input_Unit1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Input1
        '
        Me.TextBox_Input1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input1.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input1.Location = New System.Drawing.Point(178, 1)
        Me.TextBox_Input1.MaxLength = 16
        Me.TextBox_Input1.Name = "TextBox_Input1"
        Me.TextBox_Input1.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_Input1.TabIndex = 200
        Me.TextBox_Input1.Text = "1000"
        Me.TextBox_Input1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input1.WordWrap = False
        '
        'Label_Input1
        '
        Me.Label_Input1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input1.ForeColor = System.Drawing.Color.Black
        Me.Label_Input1.Location = New System.Drawing.Point(0, 2)
        Me.Label_Input1.Name = "Label_Input1"
        Me.Label_Input1.Size = New System.Drawing.Size(178, 18)
        Me.Label_Input1.TabIndex = 0
        Me.Label_Input1.Text = "_Belastung = Knickkraft FK:"
        Me.Label_Input1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Label_Head_Input.TabIndex = 55
        Me.Label_Head_Input.Text = "_  EINGABEWERTE"
        Me.Label_Head_Input.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Head
        '
        Me.Panel_Head.BackgroundImage = My.Resources.Resources.woodbar3_80x37
        Me.Panel_Head.Controls.Add(Me.lbl_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(669, 37)
        Me.Panel_Head.TabIndex = 17
        '
        'lbl_Head
        '
        Me.lbl_Head.AutoSize = True
        Me.lbl_Head.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Head.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.lbl_Head.Location = New System.Drawing.Point(48, 10)
        Me.lbl_Head.Name = "lbl_Head"
        Me.lbl_Head.Size = New System.Drawing.Size(477, 23)
        Me.lbl_Head.TabIndex = 100
        Me.lbl_Head.Text = "_ÜBERPRÜFUNG DER KNICKBELASTUNG DER KOLBENSTANGE"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.tool_knickung_24
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(12, 8)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(24, 24)
        Me.Panel_HeadIcon.TabIndex = 105
        '
        'frm_jalvera_tool_knickung
        '
        Me.AcceptButton = Me.btn_Calc
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(648, 290)
        Me.Controls.Add(Me.Panel_Results)
        Me.Controls.Add(Me.Panel_Input)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_jalvera_tool_knickung"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "_PneumaCalc"
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Results.ResumeLayout(False)
        Me.Panel_Result2.ResumeLayout(False)
        Me.Panel_Result3.ResumeLayout(False)
        Me.Panel_Result1.ResumeLayout(False)
        Me.Panel_Input.ResumeLayout(False)
        Me.Panel_Input_KS_RQ.ResumeLayout(False)
        Me.Panel_Input_KS_RQ.PerformLayout()
        Me.Panel_Input4.ResumeLayout(False)
        Me.Panel_Input4.PerformLayout()
        Me.Panel_Input3.ResumeLayout(False)
        Me.Panel_Input3.PerformLayout()
        Me.Panel_Input2.ResumeLayout(False)
        Me.Panel_Input2.PerformLayout()
        Me.Panel_Input1.ResumeLayout(False)
        Me.Panel_Input1.PerformLayout()
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents lbl_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Panel_Results As System.Windows.Forms.Panel
    Friend WithEvents Panel_Result2 As System.Windows.Forms.Panel
    Friend WithEvents RLabel_Result2 As System.Windows.Forms.Label
    Friend WithEvents Label_Unit2 As System.Windows.Forms.Label
    Friend WithEvents Label_Result2 As System.Windows.Forms.Label
    Friend WithEvents Panel_Result3 As System.Windows.Forms.Panel
    Friend WithEvents RLabel_Result3 As System.Windows.Forms.Label
    Friend WithEvents Label_Unit3 As System.Windows.Forms.Label
    Friend WithEvents Label_Result3 As System.Windows.Forms.Label
    Friend WithEvents Panel_Result1 As System.Windows.Forms.Panel
    Friend WithEvents RLabel_Result1 As System.Windows.Forms.Label
    Friend WithEvents Label_Unit1 As System.Windows.Forms.Label
    Friend WithEvents Label_Result1 As System.Windows.Forms.Label
    Friend WithEvents Label_Head_Results As System.Windows.Forms.Label
    Friend WithEvents Panel_Input As System.Windows.Forms.Panel
    Friend WithEvents btn_Info_Fr As System.Windows.Forms.Button
    Friend WithEvents Panel_Input3 As System.Windows.Forms.Panel
    Friend WithEvents Label_Input_Unit3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Input3 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Input3 As System.Windows.Forms.Label
    Friend WithEvents Panel_Input2 As System.Windows.Forms.Panel
    Friend WithEvents Label_Input_Unit2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Input2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Input2 As System.Windows.Forms.Label
    Friend WithEvents Panel_Input1 As System.Windows.Forms.Panel
    Friend WithEvents Label_Input_Unit1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Input1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Input1 As System.Windows.Forms.Label
    Friend WithEvents Label_Head_Input As System.Windows.Forms.Label
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_Calc As System.Windows.Forms.Button
    Friend WithEvents Panel_ButtonbarTopbar As System.Windows.Forms.Panel
    Friend WithEvents Panel_Input4 As System.Windows.Forms.Panel
    Friend WithEvents Label_Input_Unit4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Input4 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Input4 As System.Windows.Forms.Label
    Friend WithEvents ToolTip_Info As System.Windows.Forms.ToolTip
    Friend WithEvents Panel_Input_KS_RQ As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_KS_Q As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_KS_R As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_KS_Hex As System.Windows.Forms.RadioButton

End Class
