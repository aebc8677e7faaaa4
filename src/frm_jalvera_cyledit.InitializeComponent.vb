Partial Class frm_jalvera_cyledit
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_jalvera_cyledit))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolTip_Info = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip_Unit_Q = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip_Unit_C = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btn_Calc = New System.Windows.Forms.Button()
        Me.btn_Exit = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel_Auswahl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_DS = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_Date = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_Time = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel_ButtonBar = New System.Windows.Forms.Panel()
        Me.btn_Accept = New System.Windows.Forms.Button()
        Me.Panel_Results = New System.Windows.Forms.Panel()
        Me.Panel_Result = New System.Windows.Forms.Panel()
        Me.Panel_Qges_LH = New System.Windows.Forms.Panel()
        Me.Label_Qges_LH = New System.Windows.Forms.Label()
        Me.ULabel_Q = New System.Windows.Forms.Label()
        Me.Label_Result1 = New System.Windows.Forms.Label()
        Me.ComboBox_Unit_Q = New System.Windows.Forms.ComboBox()
        Me.DataGridView_Results = New System.Windows.Forms.DataGridView()
        Me.Label_Head_Results = New System.Windows.Forms.Label()
        Me.Panel_Input = New System.Windows.Forms.Panel()
        Me.Panel_Info_Anschluss = New System.Windows.Forms.Panel()
        Me.Label_Info_AnschlussG = New System.Windows.Forms.Label()
        Me.Label_Info_Anschluss = New System.Windows.Forms.Label()
        Me.Panel_Input_Remarks = New System.Windows.Forms.Panel()
        Me.TextBox_Input_Remarks = New System.Windows.Forms.TextBox()
        Me.Label_Input_Remarks = New System.Windows.Forms.Label()
        Me.Panel_Input_Zyklen = New System.Windows.Forms.Panel()
        Me.ULabel_C = New System.Windows.Forms.Label()
        Me.TextBox_Input_Zyklen = New System.Windows.Forms.TextBox()
        Me.Label_Input_Zyklen = New System.Windows.Forms.Label()
        Me.Panel_Input_FFeder = New System.Windows.Forms.Panel()
        Me.Label_InputDB_FFeder = New System.Windows.Forms.Label()
        Me.Label_Unit_FFeder = New System.Windows.Forms.Label()
        Me.TextBox_Input_FFeder = New System.Windows.Forms.TextBox()
        Me.Label_Input_FFeder = New System.Windows.Forms.Label()
        Me.btn_Info_Fr = New System.Windows.Forms.Button()
        Me.Panel_Input_Druck = New System.Windows.Forms.Panel()
        Me.Label_Unit_Druck = New System.Windows.Forms.Label()
        Me.TextBox_Input_Druck = New System.Windows.Forms.TextBox()
        Me.Label_Input_Druck = New System.Windows.Forms.Label()
        Me.Panel_Input_Fr = New System.Windows.Forms.Panel()
        Me.Label_Unit_Fr = New System.Windows.Forms.Label()
        Me.TextBox_Input_Fr = New System.Windows.Forms.TextBox()
        Me.Label_Input_Fr = New System.Windows.Forms.Label()
        Me.Panel_Input_Hub = New System.Windows.Forms.Panel()
        Me.Label_Unit_Hub = New System.Windows.Forms.Label()
        Me.TextBox_Input_Hub = New System.Windows.Forms.TextBox()
        Me.Label_Input_Hub = New System.Windows.Forms.Label()
        Me.Panel_Input_Kolbenstange_Rechts = New System.Windows.Forms.Panel()
        Me.TextBox_Input_KS1_Rechts = New System.Windows.Forms.TextBox()
        Me.Label_X_Kolbenstange_Rechts = New System.Windows.Forms.Label()
        Me.TextBox_Input_KS2_Rechts = New System.Windows.Forms.TextBox()
        Me.Label_InputDB_Kolbenstange_Rechts = New System.Windows.Forms.Label()
        Me.Label_Unit_Kolbenstange_Rechts = New System.Windows.Forms.Label()
        Me.Label_Input_Kolbenstange_Rechts = New System.Windows.Forms.Label()
        Me.Panel_Input_Kolbenstange_Links = New System.Windows.Forms.Panel()
        Me.TextBox_Input_KS1_Links = New System.Windows.Forms.TextBox()
        Me.Label_X_Kolbenstange_Links = New System.Windows.Forms.Label()
        Me.TextBox_Input_KS2_Links = New System.Windows.Forms.TextBox()
        Me.Label_InputDB_Kolbenstange_Links = New System.Windows.Forms.Label()
        Me.Label_Unit_Kolbenstange_Links = New System.Windows.Forms.Label()
        Me.Label_Input_Kolbenstange_Links = New System.Windows.Forms.Label()
        Me.Panel_Input_Kolben = New System.Windows.Forms.Panel()
        Me.Label_InputDB_Kolben = New System.Windows.Forms.Label()
        Me.Label_Unit_Kolben = New System.Windows.Forms.Label()
        Me.Label_X_Kolben = New System.Windows.Forms.Label()
        Me.TextBox_Input_Kolben2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Input_Kolben = New System.Windows.Forms.TextBox()
        Me.Label_Input_Kolben = New System.Windows.Forms.Label()
        Me.ComboBox_Input_Kolben = New System.Windows.Forms.ComboBox()
        Me.Panel_Input_Choice = New System.Windows.Forms.Panel()
        Me.Label_Input_Choice = New System.Windows.Forms.Label()
        Me.Label_InputDB_Choice = New System.Windows.Forms.Label()
        Me.ComboBox_Input_Choice = New System.Windows.Forms.ComboBox()
        Me.TextBox_Input_ChoiceHerst = New System.Windows.Forms.TextBox()
        Me.TextBox_Input_ChoiceType = New System.Windows.Forms.TextBox()
        Me.Panel_Input_Stck = New System.Windows.Forms.Panel()
        Me.TextBox_Input_Stck = New System.Windows.Forms.TextBox()
        Me.Label_Input_Stck = New System.Windows.Forms.Label()
        Me.Panel_Input_Pos = New System.Windows.Forms.Panel()
        Me.TextBox_Input_Pos = New System.Windows.Forms.TextBox()
        Me.Label_Input_Pos = New System.Windows.Forms.Label()
        Me.Label_Head_Input = New System.Windows.Forms.Label()
        Me.ComboBox_Unit_C = New System.Windows.Forms.ComboBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts_Exit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts_Accept = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts_CylShowDB = New System.Windows.Forms.ToolStripButton()
        Me.ts_CylShowUser = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts_DecPlus = New System.Windows.Forms.ToolStripButton()
        Me.ts_DecMinus = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts_Tool_Derf = New System.Windows.Forms.ToolStripButton()
        Me.ts_Tool_Knickung = New System.Windows.Forms.ToolStripButton()
        Me.ts_Tool_UnitConv = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts_ShowHelpFile = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ms_Choice = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Choice_Accept = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ms_Choice_Cancel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_View = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_CylShowDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_CylShowUser = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Extra = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Tool_Derf = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Tool_Knickung = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Tool_UnitConv = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Help_ShowHelpfile = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label_Head_Cyl = New System.Windows.Forms.Label()
        Me.Panel_Input_wirk = New System.Windows.Forms.Panel()
        Me.RadioButton_wirk_EZ = New System.Windows.Forms.RadioButton()
        Me.RadioButton_wirk_D = New System.Windows.Forms.RadioButton()
        Me.RadioButton_wirk_E = New System.Windows.Forms.RadioButton()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Panel_Input_KS = New System.Windows.Forms.Panel()
        Me.CheckBoxKS_gleich = New System.Windows.Forms.CheckBox()
        Me.RadioButton_KS_B = New System.Windows.Forms.RadioButton()
        Me.RadioButton_KS_E = New System.Windows.Forms.RadioButton()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Panel_Input_KS_RQ = New System.Windows.Forms.Panel()
        Me.RadioButton_KS_Rechteck = New System.Windows.Forms.RadioButton()
        Me.RadioButton_KS_Hex = New System.Windows.Forms.RadioButton()
        Me.RadioButton_KS_Q = New System.Windows.Forms.RadioButton()
        Me.RadioButton_KS_R = New System.Windows.Forms.RadioButton()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Panel_Input_KolbenTyp = New System.Windows.Forms.Panel()
        Me.RadioButton_KTyp_Schwenk = New System.Windows.Forms.RadioButton()
        Me.RadioButton_KTyp_Fl = New System.Windows.Forms.RadioButton()
        Me.RadioButton_KTyp_Rd = New System.Windows.Forms.RadioButton()
        Me.Panel_Cyl = New System.Windows.Forms.Panel()
        Me.PictureBox_Cyl = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel_ButtonBar.SuspendLayout()
        Me.Panel_Results.SuspendLayout()
        Me.Panel_Result.SuspendLayout()
        Me.Panel_Qges_LH.SuspendLayout()
        CType(Me.DataGridView_Results, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Input.SuspendLayout()
        Me.Panel_Info_Anschluss.SuspendLayout()
        Me.Panel_Input_Remarks.SuspendLayout()
        Me.Panel_Input_Zyklen.SuspendLayout()
        Me.Panel_Input_FFeder.SuspendLayout()
        Me.Panel_Input_Druck.SuspendLayout()
        Me.Panel_Input_Fr.SuspendLayout()
        Me.Panel_Input_Hub.SuspendLayout()
        Me.Panel_Input_Kolbenstange_Rechts.SuspendLayout()
        Me.Panel_Input_Kolbenstange_Links.SuspendLayout()
        Me.Panel_Input_Kolben.SuspendLayout()
        Me.Panel_Input_Choice.SuspendLayout()
        Me.Panel_Input_Stck.SuspendLayout()
        Me.Panel_Input_Pos.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel_Input_wirk.SuspendLayout()
        Me.Panel_Input_KS.SuspendLayout()
        Me.Panel_Input_KS_RQ.SuspendLayout()
        Me.Panel_Input_KolbenTyp.SuspendLayout()
        Me.Panel_Cyl.SuspendLayout()
        CType(Me.PictureBox_Cyl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'btn_Calc
        '
        Me.btn_Calc.Image = Global.jalvera.My.Resources.Resources.calc_16
        Me.btn_Calc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Calc.Location = New System.Drawing.Point(318, 10)
        Me.btn_Calc.Name = "btn_Calc"
        Me.btn_Calc.Size = New System.Drawing.Size(116, 26)
        Me.btn_Calc.TabIndex = 22
        Me.btn_Calc.Text = "_Berechnung"
        Me.btn_Calc.UseVisualStyleBackColor = True
        '
        'btn_Exit
        '
        Me.btn_Exit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Exit.Image = Global.jalvera.My.Resources.Resources.cancel_16
        Me.btn_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Exit.Location = New System.Drawing.Point(74, 10)
        Me.btn_Exit.Name = "btn_Exit"
        Me.btn_Exit.Size = New System.Drawing.Size(116, 26)
        Me.btn_Exit.TabIndex = 24
        Me.btn_Exit.Text = "_Abbrechen"
        Me.btn_Exit.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusStrip1.BackgroundImage = Global.jalvera.My.Resources.Resources.menubar_24x24
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel_Auswahl, Me.ToolStripStatusLabel_DS, Me.ToolStripStatusLabel_Date, Me.ToolStripStatusLabel_Time})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 472)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.Size = New System.Drawing.Size(1018, 24)
        Me.StatusStrip1.TabIndex = 20
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel_Auswahl
        '
        Me.ToolStripStatusLabel_Auswahl.AutoSize = False
        Me.ToolStripStatusLabel_Auswahl.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_Auswahl.Margin = New System.Windows.Forms.Padding(5, 3, 0, 2)
        Me.ToolStripStatusLabel_Auswahl.Name = "ToolStripStatusLabel_Auswahl"
        Me.ToolStripStatusLabel_Auswahl.Padding = New System.Windows.Forms.Padding(5, 3, 0, 2)
        Me.ToolStripStatusLabel_Auswahl.Size = New System.Drawing.Size(770, 19)
        Me.ToolStripStatusLabel_Auswahl.Text = "_Ausgewählter Datensatz: XXX / XXX"
        Me.ToolStripStatusLabel_Auswahl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel_DS
        '
        Me.ToolStripStatusLabel_DS.AutoSize = False
        Me.ToolStripStatusLabel_DS.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_DS.Margin = New System.Windows.Forms.Padding(5, 3, 0, 2)
        Me.ToolStripStatusLabel_DS.Name = "ToolStripStatusLabel_DS"
        Me.ToolStripStatusLabel_DS.Padding = New System.Windows.Forms.Padding(5, 3, 0, 2)
        Me.ToolStripStatusLabel_DS.Size = New System.Drawing.Size(60, 19)
        Me.ToolStripStatusLabel_DS.Text = "DS: max."
        Me.ToolStripStatusLabel_DS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel_Date
        '
        Me.ToolStripStatusLabel_Date.AutoSize = False
        Me.ToolStripStatusLabel_Date.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_Date.Margin = New System.Windows.Forms.Padding(5, 3, 0, 2)
        Me.ToolStripStatusLabel_Date.Name = "ToolStripStatusLabel_Date"
        Me.ToolStripStatusLabel_Date.Padding = New System.Windows.Forms.Padding(5, 3, 0, 2)
        Me.ToolStripStatusLabel_Date.Size = New System.Drawing.Size(70, 19)
        Me.ToolStripStatusLabel_Date.Text = "22.11.2222"
        Me.ToolStripStatusLabel_Date.ToolTipText = "Datum"
        '
        'ToolStripStatusLabel_Time
        '
        Me.ToolStripStatusLabel_Time.AutoSize = False
        Me.ToolStripStatusLabel_Time.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_Time.Margin = New System.Windows.Forms.Padding(5, 3, 5, 2)
        Me.ToolStripStatusLabel_Time.Name = "ToolStripStatusLabel_Time"
        Me.ToolStripStatusLabel_Time.Size = New System.Drawing.Size(60, 19)
        Me.ToolStripStatusLabel_Time.Text = "24:00:59"
        Me.ToolStripStatusLabel_Time.ToolTipText = "Uhrzeit"
        '
        'Panel_ButtonBar
        '
        Me.Panel_ButtonBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Panel_ButtonBar.BackgroundImage = Global.jalvera.My.Resources.Resources.buttonbar_topbar_8
        Me.Panel_ButtonBar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_ButtonBar.Controls.Add(Me.btn_Calc)
        Me.Panel_ButtonBar.Controls.Add(Me.btn_Accept)
        Me.Panel_ButtonBar.Controls.Add(Me.btn_Exit)
        Me.Panel_ButtonBar.Location = New System.Drawing.Point(576, 430)
        Me.Panel_ButtonBar.Name = "Panel_ButtonBar"
        Me.Panel_ButtonBar.Size = New System.Drawing.Size(440, 36)
        Me.Panel_ButtonBar.TabIndex = 19
        '
        'btn_Accept
        '
        Me.btn_Accept.Image = Global.jalvera.My.Resources.Resources.accept_16
        Me.btn_Accept.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Accept.Location = New System.Drawing.Point(196, 10)
        Me.btn_Accept.Name = "btn_Accept"
        Me.btn_Accept.Size = New System.Drawing.Size(116, 26)
        Me.btn_Accept.TabIndex = 23
        Me.btn_Accept.Text = "_Übernehmen"
        Me.btn_Accept.UseVisualStyleBackColor = True
        '
        'Panel_Results
        '
        Me.Panel_Results.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Panel_Results.BackgroundImage = Global.jalvera.My.Resources.Resources.bg_wood_800x400
        Me.Panel_Results.Controls.Add(Me.Panel_Result)
        Me.Panel_Results.Controls.Add(Me.DataGridView_Results)
        Me.Panel_Results.Controls.Add(Me.Label_Head_Results)
        Me.Panel_Results.Location = New System.Drawing.Point(576, 60)
        Me.Panel_Results.Name = "Panel_Results"
        Me.Panel_Results.Size = New System.Drawing.Size(440, 369)
        Me.Panel_Results.TabIndex = 17
        '
        'Panel_Result
        '
        Me.Panel_Result.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Result.Controls.Add(Me.Panel_Qges_LH)
        Me.Panel_Result.Controls.Add(Me.ComboBox_Unit_Q)
        Me.Panel_Result.Location = New System.Drawing.Point(0, 335)
        Me.Panel_Result.Name = "Panel_Result"
        Me.Panel_Result.Size = New System.Drawing.Size(440, 26)
        Me.Panel_Result.TabIndex = 19
        '
        'Panel_Qges_LH
        '
        Me.Panel_Qges_LH.BackgroundImage = Global.jalvera.My.Resources.Resources.input_604x22
        Me.Panel_Qges_LH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Qges_LH.Controls.Add(Me.Label_Qges_LH)
        Me.Panel_Qges_LH.Controls.Add(Me.ULabel_Q)
        Me.Panel_Qges_LH.Controls.Add(Me.Label_Result1)
        Me.Panel_Qges_LH.Location = New System.Drawing.Point(6, 2)
        Me.Panel_Qges_LH.Name = "Panel_Qges_LH"
        Me.Panel_Qges_LH.Size = New System.Drawing.Size(412, 22)
        Me.Panel_Qges_LH.TabIndex = 19
        '
        'Label_Qges_LH
        '
        Me.Label_Qges_LH.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_Qges_LH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Qges_LH.ForeColor = System.Drawing.Color.Black
        Me.Label_Qges_LH.Image = Global.jalvera.My.Resources.Resources.combo_label_250x22
        Me.Label_Qges_LH.Location = New System.Drawing.Point(198, 0)
        Me.Label_Qges_LH.Name = "Label_Qges_LH"
        Me.Label_Qges_LH.Size = New System.Drawing.Size(160, 22)
        Me.Label_Qges_LH.TabIndex = 13
        Me.Label_Qges_LH.Text = "1"
        Me.Label_Qges_LH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_Q
        '
        Me.ULabel_Q.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Q.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Q.Location = New System.Drawing.Point(360, 0)
        Me.ULabel_Q.Name = "ULabel_Q"
        Me.ULabel_Q.Size = New System.Drawing.Size(50, 22)
        Me.ULabel_Q.TabIndex = 14
        Me.ULabel_Q.Text = "mm³/min"
        Me.ULabel_Q.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Result1
        '
        Me.Label_Result1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Result1.ForeColor = System.Drawing.Color.Black
        Me.Label_Result1.Location = New System.Drawing.Point(0, 2)
        Me.Label_Result1.Name = "Label_Result1"
        Me.Label_Result1.Size = New System.Drawing.Size(196, 18)
        Me.Label_Result1.TabIndex = 0
        Me.Label_Result1.Text = "_Gesamtluftverbrauch Qges:"
        Me.Label_Result1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_Unit_Q
        '
        Me.ComboBox_Unit_Q.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_Q.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_Q.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_Q.FormattingEnabled = True
        Me.ComboBox_Unit_Q.Location = New System.Drawing.Point(364, 2)
        Me.ComboBox_Unit_Q.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_Q.Name = "ComboBox_Unit_Q"
        Me.ComboBox_Unit_Q.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox_Unit_Q.TabIndex = 21
        '
        'DataGridView_Results
        '
        Me.DataGridView_Results.AllowUserToAddRows = False
        Me.DataGridView_Results.AllowUserToDeleteRows = False
        Me.DataGridView_Results.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_Results.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView_Results.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_Results.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_Results.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DataGridView_Results.ColumnHeadersHeight = 24
        Me.DataGridView_Results.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Results.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView_Results.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_Results.GridColor = System.Drawing.Color.White
        Me.DataGridView_Results.Location = New System.Drawing.Point(6, 25)
        Me.DataGridView_Results.MultiSelect = False
        Me.DataGridView_Results.Name = "DataGridView_Results"
        Me.DataGridView_Results.ReadOnly = True
        Me.DataGridView_Results.RowHeadersVisible = False
        ' 18 rather than 17: Mono draws no cell text in a 17-pixel row with the 8.25 pt font
        Me.DataGridView_Results.RowTemplate.Height = 18
        Me.DataGridView_Results.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_Results.ShowCellErrors = False
        Me.DataGridView_Results.ShowCellToolTips = False
        Me.DataGridView_Results.ShowEditingIcon = False
        Me.DataGridView_Results.ShowRowErrors = False
        Me.DataGridView_Results.Size = New System.Drawing.Size(428, 297)
        Me.DataGridView_Results.TabIndex = 13
        Me.DataGridView_Results.TabStop = False
        '
        'Label_Head_Results
        '
        Me.Label_Head_Results.BackColor = System.Drawing.Color.Black
        Me.Label_Head_Results.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Results.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.Label_Head_Results.Image = Global.jalvera.My.Resources.Resources.headbar_small_1200x22
        Me.Label_Head_Results.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Head_Results.Location = New System.Drawing.Point(-3, 0)
        Me.Label_Head_Results.Name = "Label_Head_Results"
        Me.Label_Head_Results.Size = New System.Drawing.Size(577, 22)
        Me.Label_Head_Results.TabIndex = 4
        Me.Label_Head_Results.Text = "_  ERGEBNISSE"
        Me.Label_Head_Results.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Input
        '
        Me.Panel_Input.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Panel_Input.BackgroundImage = Global.jalvera.My.Resources.Resources.bg_wood_800x400
        Me.Panel_Input.Controls.Add(Me.Panel_Info_Anschluss)
        Me.Panel_Input.Controls.Add(Me.Panel_Input_Remarks)
        Me.Panel_Input.Controls.Add(Me.Panel_Input_Zyklen)
        Me.Panel_Input.Controls.Add(Me.Panel_Input_FFeder)
        Me.Panel_Input.Controls.Add(Me.btn_Info_Fr)
        Me.Panel_Input.Controls.Add(Me.Panel_Input_Druck)
        Me.Panel_Input.Controls.Add(Me.Panel_Input_Fr)
        Me.Panel_Input.Controls.Add(Me.Panel_Input_Hub)
        Me.Panel_Input.Controls.Add(Me.Panel_Input_Kolbenstange_Rechts)
        Me.Panel_Input.Controls.Add(Me.Panel_Input_Kolbenstange_Links)
        Me.Panel_Input.Controls.Add(Me.Panel_Input_Kolben)
        Me.Panel_Input.Controls.Add(Me.Panel_Input_Choice)
        Me.Panel_Input.Controls.Add(Me.Panel_Input_Stck)
        Me.Panel_Input.Controls.Add(Me.Panel_Input_Pos)
        Me.Panel_Input.Controls.Add(Me.Label_Head_Input)
        Me.Panel_Input.Controls.Add(Me.ComboBox_Unit_C)
        Me.Panel_Input.Location = New System.Drawing.Point(204, 60)
        Me.Panel_Input.Name = "Panel_Input"
        Me.Panel_Input.Size = New System.Drawing.Size(370, 410)
        Me.Panel_Input.TabIndex = 16
        '
        'Panel_Info_Anschluss
        '
        Me.Panel_Info_Anschluss.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Info_Anschluss.BackgroundImage = Global.jalvera.My.Resources.Resources.input_250x22
        Me.Panel_Info_Anschluss.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Info_Anschluss.Controls.Add(Me.Label_Info_AnschlussG)
        Me.Panel_Info_Anschluss.Controls.Add(Me.Label_Info_Anschluss)
        Me.Panel_Info_Anschluss.Location = New System.Drawing.Point(6, 383)
        Me.Panel_Info_Anschluss.Name = "Panel_Info_Anschluss"
        Me.Panel_Info_Anschluss.Size = New System.Drawing.Size(200, 22)
        Me.Panel_Info_Anschluss.TabIndex = 63
        '
        'Label_Info_AnschlussG
        '
        Me.Label_Info_AnschlussG.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_Info_AnschlussG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Info_AnschlussG.ForeColor = System.Drawing.Color.Black
        Me.Label_Info_AnschlussG.Image = Global.jalvera.My.Resources.Resources.combo_label_120x22
        Me.Label_Info_AnschlussG.Location = New System.Drawing.Point(145, 0)
        Me.Label_Info_AnschlussG.Name = "Label_Info_AnschlussG"
        Me.Label_Info_AnschlussG.Size = New System.Drawing.Size(51, 22)
        Me.Label_Info_AnschlussG.TabIndex = 20
        Me.Label_Info_AnschlussG.Text = "G1/8"
        Me.Label_Info_AnschlussG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_Anschluss
        '
        Me.Label_Info_Anschluss.BackColor = System.Drawing.Color.Transparent
        Me.Label_Info_Anschluss.ForeColor = System.Drawing.Color.Black
        Me.Label_Info_Anschluss.Location = New System.Drawing.Point(0, 2)
        Me.Label_Info_Anschluss.Name = "Label_Info_Anschluss"
        Me.Label_Info_Anschluss.Size = New System.Drawing.Size(145, 18)
        Me.Label_Info_Anschluss.TabIndex = 0
        Me.Label_Info_Anschluss.Text = "_pneum. Anschluß:"
        Me.Label_Info_Anschluss.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input_Remarks
        '
        Me.Panel_Input_Remarks.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_Remarks.BackgroundImage = Global.jalvera.My.Resources.Resources.input_360x22
        Me.Panel_Input_Remarks.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input_Remarks.Controls.Add(Me.TextBox_Input_Remarks)
        Me.Panel_Input_Remarks.Controls.Add(Me.Label_Input_Remarks)
        Me.Panel_Input_Remarks.Location = New System.Drawing.Point(6, 300)
        Me.Panel_Input_Remarks.Name = "Panel_Input_Remarks"
        Me.Panel_Input_Remarks.Size = New System.Drawing.Size(360, 22)
        Me.Panel_Input_Remarks.TabIndex = 61
        '
        'TextBox_Input_Remarks
        '
        Me.TextBox_Input_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input_Remarks.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input_Remarks.Location = New System.Drawing.Point(178, 1)
        Me.TextBox_Input_Remarks.MaxLength = 255
        Me.TextBox_Input_Remarks.Name = "TextBox_Input_Remarks"
        Me.TextBox_Input_Remarks.Size = New System.Drawing.Size(178, 20)
        Me.TextBox_Input_Remarks.TabIndex = 2
        Me.TextBox_Input_Remarks.Text = "Bemerkungen"
        Me.TextBox_Input_Remarks.WordWrap = False
        '
        'Label_Input_Remarks
        '
        Me.Label_Input_Remarks.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_Remarks.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_Remarks.Location = New System.Drawing.Point(0, 2)
        Me.Label_Input_Remarks.Name = "Label_Input_Remarks"
        Me.Label_Input_Remarks.Size = New System.Drawing.Size(178, 18)
        Me.Label_Input_Remarks.TabIndex = 0
        Me.Label_Input_Remarks.Text = "_Verwendungszweck:"
        Me.Label_Input_Remarks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input_Zyklen
        '
        Me.Panel_Input_Zyklen.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_Zyklen.BackgroundImage = Global.jalvera.My.Resources.Resources.input_305x22
        Me.Panel_Input_Zyklen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input_Zyklen.Controls.Add(Me.ULabel_C)
        Me.Panel_Input_Zyklen.Controls.Add(Me.TextBox_Input_Zyklen)
        Me.Panel_Input_Zyklen.Controls.Add(Me.Label_Input_Zyklen)
        Me.Panel_Input_Zyklen.Location = New System.Drawing.Point(6, 275)
        Me.Panel_Input_Zyklen.Name = "Panel_Input_Zyklen"
        Me.Panel_Input_Zyklen.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input_Zyklen.TabIndex = 59
        '
        'ULabel_C
        '
        Me.ULabel_C.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_C.ForeColor = System.Drawing.Color.Black
        Me.ULabel_C.Location = New System.Drawing.Point(260, 1)
        Me.ULabel_C.Name = "ULabel_C"
        Me.ULabel_C.Size = New System.Drawing.Size(40, 19)
        Me.ULabel_C.TabIndex = 18
        Me.ULabel_C.Text = "_1/min"
        Me.ULabel_C.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Input_Zyklen
        '
        Me.TextBox_Input_Zyklen.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input_Zyklen.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input_Zyklen.Location = New System.Drawing.Point(178, 1)
        Me.TextBox_Input_Zyklen.MaxLength = 12
        Me.TextBox_Input_Zyklen.Name = "TextBox_Input_Zyklen"
        Me.TextBox_Input_Zyklen.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_Input_Zyklen.TabIndex = 4
        Me.TextBox_Input_Zyklen.Text = "1"
        Me.TextBox_Input_Zyklen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input_Zyklen.WordWrap = False
        '
        'Label_Input_Zyklen
        '
        Me.Label_Input_Zyklen.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_Zyklen.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_Zyklen.Location = New System.Drawing.Point(0, 2)
        Me.Label_Input_Zyklen.Name = "Label_Input_Zyklen"
        Me.Label_Input_Zyklen.Size = New System.Drawing.Size(178, 18)
        Me.Label_Input_Zyklen.TabIndex = 0
        Me.Label_Input_Zyklen.Text = "_Zyklen (Doppelhübe) n:"
        Me.Label_Input_Zyklen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input_FFeder
        '
        Me.Panel_Input_FFeder.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_FFeder.BackgroundImage = Global.jalvera.My.Resources.Resources.input_305x22
        Me.Panel_Input_FFeder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input_FFeder.Controls.Add(Me.Label_InputDB_FFeder)
        Me.Panel_Input_FFeder.Controls.Add(Me.Label_Unit_FFeder)
        Me.Panel_Input_FFeder.Controls.Add(Me.TextBox_Input_FFeder)
        Me.Panel_Input_FFeder.Controls.Add(Me.Label_Input_FFeder)
        Me.Panel_Input_FFeder.Location = New System.Drawing.Point(6, 250)
        Me.Panel_Input_FFeder.Name = "Panel_Input_FFeder"
        Me.Panel_Input_FFeder.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input_FFeder.TabIndex = 58
        '
        'Label_InputDB_FFeder
        '
        Me.Label_InputDB_FFeder.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_InputDB_FFeder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_InputDB_FFeder.ForeColor = System.Drawing.Color.Black
        Me.Label_InputDB_FFeder.Image = Global.jalvera.My.Resources.Resources.combo_label_120x22
        Me.Label_InputDB_FFeder.Location = New System.Drawing.Point(178, 0)
        Me.Label_InputDB_FFeder.Name = "Label_InputDB_FFeder"
        Me.Label_InputDB_FFeder.Size = New System.Drawing.Size(82, 22)
        Me.Label_InputDB_FFeder.TabIndex = 20
        Me.Label_InputDB_FFeder.Text = "1"
        Me.Label_InputDB_FFeder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Unit_FFeder
        '
        Me.Label_Unit_FFeder.BackColor = System.Drawing.Color.Transparent
        Me.Label_Unit_FFeder.ForeColor = System.Drawing.Color.Black
        Me.Label_Unit_FFeder.Location = New System.Drawing.Point(260, 1)
        Me.Label_Unit_FFeder.Name = "Label_Unit_FFeder"
        Me.Label_Unit_FFeder.Size = New System.Drawing.Size(40, 19)
        Me.Label_Unit_FFeder.TabIndex = 18
        Me.Label_Unit_FFeder.Text = "_N"
        Me.Label_Unit_FFeder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Input_FFeder
        '
        Me.TextBox_Input_FFeder.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input_FFeder.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input_FFeder.Location = New System.Drawing.Point(178, 1)
        Me.TextBox_Input_FFeder.MaxLength = 12
        Me.TextBox_Input_FFeder.Name = "TextBox_Input_FFeder"
        Me.TextBox_Input_FFeder.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_Input_FFeder.TabIndex = 13
        Me.TextBox_Input_FFeder.Text = "10"
        Me.TextBox_Input_FFeder.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input_FFeder.WordWrap = False
        '
        'Label_Input_FFeder
        '
        Me.Label_Input_FFeder.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_FFeder.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_FFeder.Location = New System.Drawing.Point(0, 2)
        Me.Label_Input_FFeder.Name = "Label_Input_FFeder"
        Me.Label_Input_FFeder.Size = New System.Drawing.Size(178, 18)
        Me.Label_Input_FFeder.TabIndex = 0
        Me.Label_Input_FFeder.Text = "_Federrückzugskraft Ff:"
        Me.Label_Input_FFeder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_Info_Fr
        '
        Me.btn_Info_Fr.Image = Global.jalvera.My.Resources.Resources.infobubble_16
        Me.btn_Info_Fr.Location = New System.Drawing.Point(314, 198)
        Me.btn_Info_Fr.Name = "btn_Info_Fr"
        Me.btn_Info_Fr.Size = New System.Drawing.Size(48, 24)
        Me.btn_Info_Fr.TabIndex = 57
        Me.btn_Info_Fr.TabStop = False
        Me.btn_Info_Fr.UseVisualStyleBackColor = True
        '
        'Panel_Input_Druck
        '
        Me.Panel_Input_Druck.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_Druck.BackgroundImage = Global.jalvera.My.Resources.Resources.input_305x22
        Me.Panel_Input_Druck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input_Druck.Controls.Add(Me.Label_Unit_Druck)
        Me.Panel_Input_Druck.Controls.Add(Me.TextBox_Input_Druck)
        Me.Panel_Input_Druck.Controls.Add(Me.Label_Input_Druck)
        Me.Panel_Input_Druck.Location = New System.Drawing.Point(6, 225)
        Me.Panel_Input_Druck.Name = "Panel_Input_Druck"
        Me.Panel_Input_Druck.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input_Druck.TabIndex = 56
        '
        'Label_Unit_Druck
        '
        Me.Label_Unit_Druck.BackColor = System.Drawing.Color.Transparent
        Me.Label_Unit_Druck.ForeColor = System.Drawing.Color.Black
        Me.Label_Unit_Druck.Location = New System.Drawing.Point(260, 1)
        Me.Label_Unit_Druck.Name = "Label_Unit_Druck"
        Me.Label_Unit_Druck.Size = New System.Drawing.Size(40, 19)
        Me.Label_Unit_Druck.TabIndex = 18
        Me.Label_Unit_Druck.Text = "_bar"
        Me.Label_Unit_Druck.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Input_Druck
        '
        Me.TextBox_Input_Druck.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input_Druck.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input_Druck.Location = New System.Drawing.Point(178, 1)
        Me.TextBox_Input_Druck.MaxLength = 12
        Me.TextBox_Input_Druck.Name = "TextBox_Input_Druck"
        Me.TextBox_Input_Druck.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_Input_Druck.TabIndex = 3
        Me.TextBox_Input_Druck.Text = "6"
        Me.TextBox_Input_Druck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input_Druck.WordWrap = False
        '
        'Label_Input_Druck
        '
        Me.Label_Input_Druck.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_Druck.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_Druck.Location = New System.Drawing.Point(0, 2)
        Me.Label_Input_Druck.Name = "Label_Input_Druck"
        Me.Label_Input_Druck.Size = New System.Drawing.Size(178, 18)
        Me.Label_Input_Druck.TabIndex = 0
        Me.Label_Input_Druck.Text = "_Betriebsdruck pB:"
        Me.Label_Input_Druck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input_Fr
        '
        Me.Panel_Input_Fr.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_Fr.BackgroundImage = Global.jalvera.My.Resources.Resources.input_305x22
        Me.Panel_Input_Fr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input_Fr.Controls.Add(Me.Label_Unit_Fr)
        Me.Panel_Input_Fr.Controls.Add(Me.TextBox_Input_Fr)
        Me.Panel_Input_Fr.Controls.Add(Me.Label_Input_Fr)
        Me.Panel_Input_Fr.Location = New System.Drawing.Point(6, 200)
        Me.Panel_Input_Fr.Name = "Panel_Input_Fr"
        Me.Panel_Input_Fr.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input_Fr.TabIndex = 55
        '
        'Label_Unit_Fr
        '
        Me.Label_Unit_Fr.BackColor = System.Drawing.Color.Transparent
        Me.Label_Unit_Fr.ForeColor = System.Drawing.Color.Black
        Me.Label_Unit_Fr.Location = New System.Drawing.Point(260, 1)
        Me.Label_Unit_Fr.Name = "Label_Unit_Fr"
        Me.Label_Unit_Fr.Size = New System.Drawing.Size(40, 19)
        Me.Label_Unit_Fr.TabIndex = 18
        Me.Label_Unit_Fr.Text = "%"
        Me.Label_Unit_Fr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Input_Fr
        '
        Me.TextBox_Input_Fr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input_Fr.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input_Fr.Location = New System.Drawing.Point(178, 1)
        Me.TextBox_Input_Fr.MaxLength = 12
        Me.TextBox_Input_Fr.Name = "TextBox_Input_Fr"
        Me.TextBox_Input_Fr.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_Input_Fr.TabIndex = 13
        Me.TextBox_Input_Fr.Text = "10"
        Me.TextBox_Input_Fr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input_Fr.WordWrap = False
        '
        'Label_Input_Fr
        '
        Me.Label_Input_Fr.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_Fr.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_Fr.Location = New System.Drawing.Point(0, 2)
        Me.Label_Input_Fr.Name = "Label_Input_Fr"
        Me.Label_Input_Fr.Size = New System.Drawing.Size(178, 18)
        Me.Label_Input_Fr.TabIndex = 0
        Me.Label_Input_Fr.Text = "_Anteil Reibungskraft Fr:"
        Me.Label_Input_Fr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input_Hub
        '
        Me.Panel_Input_Hub.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_Hub.BackgroundImage = Global.jalvera.My.Resources.Resources.input_305x22
        Me.Panel_Input_Hub.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input_Hub.Controls.Add(Me.Label_Unit_Hub)
        Me.Panel_Input_Hub.Controls.Add(Me.TextBox_Input_Hub)
        Me.Panel_Input_Hub.Controls.Add(Me.Label_Input_Hub)
        Me.Panel_Input_Hub.Location = New System.Drawing.Point(6, 175)
        Me.Panel_Input_Hub.Name = "Panel_Input_Hub"
        Me.Panel_Input_Hub.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input_Hub.TabIndex = 54
        '
        'Label_Unit_Hub
        '
        Me.Label_Unit_Hub.BackColor = System.Drawing.Color.Transparent
        Me.Label_Unit_Hub.ForeColor = System.Drawing.Color.Black
        Me.Label_Unit_Hub.Location = New System.Drawing.Point(260, 1)
        Me.Label_Unit_Hub.Name = "Label_Unit_Hub"
        Me.Label_Unit_Hub.Size = New System.Drawing.Size(40, 19)
        Me.Label_Unit_Hub.TabIndex = 18
        Me.Label_Unit_Hub.Text = "_mm"
        Me.Label_Unit_Hub.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Input_Hub
        '
        Me.TextBox_Input_Hub.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input_Hub.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input_Hub.Location = New System.Drawing.Point(178, 1)
        Me.TextBox_Input_Hub.MaxLength = 16
        Me.TextBox_Input_Hub.Name = "TextBox_Input_Hub"
        Me.TextBox_Input_Hub.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_Input_Hub.TabIndex = 12
        Me.TextBox_Input_Hub.Text = "100"
        Me.TextBox_Input_Hub.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input_Hub.WordWrap = False
        '
        'Label_Input_Hub
        '
        Me.Label_Input_Hub.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_Hub.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_Hub.Location = New System.Drawing.Point(0, 2)
        Me.Label_Input_Hub.Name = "Label_Input_Hub"
        Me.Label_Input_Hub.Size = New System.Drawing.Size(178, 18)
        Me.Label_Input_Hub.TabIndex = 0
        Me.Label_Input_Hub.Text = "_Hub h:"
        Me.Label_Input_Hub.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input_Kolbenstange_Rechts
        '
        Me.Panel_Input_Kolbenstange_Rechts.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_Kolbenstange_Rechts.BackgroundImage = Global.jalvera.My.Resources.Resources.input_305x22
        Me.Panel_Input_Kolbenstange_Rechts.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input_Kolbenstange_Rechts.Controls.Add(Me.TextBox_Input_KS1_Rechts)
        Me.Panel_Input_Kolbenstange_Rechts.Controls.Add(Me.Label_X_Kolbenstange_Rechts)
        Me.Panel_Input_Kolbenstange_Rechts.Controls.Add(Me.TextBox_Input_KS2_Rechts)
        Me.Panel_Input_Kolbenstange_Rechts.Controls.Add(Me.Label_InputDB_Kolbenstange_Rechts)
        Me.Panel_Input_Kolbenstange_Rechts.Controls.Add(Me.Label_Unit_Kolbenstange_Rechts)
        Me.Panel_Input_Kolbenstange_Rechts.Controls.Add(Me.Label_Input_Kolbenstange_Rechts)
        Me.Panel_Input_Kolbenstange_Rechts.Location = New System.Drawing.Point(6, 150)
        Me.Panel_Input_Kolbenstange_Rechts.Name = "Panel_Input_Kolbenstange_Rechts"
        Me.Panel_Input_Kolbenstange_Rechts.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input_Kolbenstange_Rechts.TabIndex = 53
        '
        'TextBox_Input_KS1_Rechts
        '
        Me.TextBox_Input_KS1_Rechts.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input_KS1_Rechts.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input_KS1_Rechts.Location = New System.Drawing.Point(178, 1)
        Me.TextBox_Input_KS1_Rechts.MaxLength = 8
        Me.TextBox_Input_KS1_Rechts.Name = "TextBox_Input_KS1_Rechts"
        Me.TextBox_Input_KS1_Rechts.Size = New System.Drawing.Size(36, 20)
        Me.TextBox_Input_KS1_Rechts.TabIndex = 11
        Me.TextBox_Input_KS1_Rechts.Text = "10"
        Me.TextBox_Input_KS1_Rechts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_X_Kolbenstange_Rechts
        '
        Me.Label_X_Kolbenstange_Rechts.BackColor = System.Drawing.Color.Transparent
        Me.Label_X_Kolbenstange_Rechts.ForeColor = System.Drawing.Color.Black
        Me.Label_X_Kolbenstange_Rechts.Location = New System.Drawing.Point(215, 1)
        Me.Label_X_Kolbenstange_Rechts.Name = "Label_X_Kolbenstange_Rechts"
        Me.Label_X_Kolbenstange_Rechts.Size = New System.Drawing.Size(8, 19)
        Me.Label_X_Kolbenstange_Rechts.TabIndex = 22
        Me.Label_X_Kolbenstange_Rechts.Text = "x"
        Me.Label_X_Kolbenstange_Rechts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Input_KS2_Rechts
        '
        Me.TextBox_Input_KS2_Rechts.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input_KS2_Rechts.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input_KS2_Rechts.Location = New System.Drawing.Point(224, 1)
        Me.TextBox_Input_KS2_Rechts.MaxLength = 8
        Me.TextBox_Input_KS2_Rechts.Name = "TextBox_Input_KS2_Rechts"
        Me.TextBox_Input_KS2_Rechts.Size = New System.Drawing.Size(36, 20)
        Me.TextBox_Input_KS2_Rechts.TabIndex = 21
        Me.TextBox_Input_KS2_Rechts.Text = "10"
        Me.TextBox_Input_KS2_Rechts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input_KS2_Rechts.WordWrap = False
        '
        'Label_InputDB_Kolbenstange_Rechts
        '
        Me.Label_InputDB_Kolbenstange_Rechts.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_InputDB_Kolbenstange_Rechts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_InputDB_Kolbenstange_Rechts.ForeColor = System.Drawing.Color.Black
        Me.Label_InputDB_Kolbenstange_Rechts.Image = Global.jalvera.My.Resources.Resources.combo_label_120x22
        Me.Label_InputDB_Kolbenstange_Rechts.Location = New System.Drawing.Point(178, 0)
        Me.Label_InputDB_Kolbenstange_Rechts.Name = "Label_InputDB_Kolbenstange_Rechts"
        Me.Label_InputDB_Kolbenstange_Rechts.Size = New System.Drawing.Size(82, 22)
        Me.Label_InputDB_Kolbenstange_Rechts.TabIndex = 20
        Me.Label_InputDB_Kolbenstange_Rechts.Text = "1"
        Me.Label_InputDB_Kolbenstange_Rechts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Unit_Kolbenstange_Rechts
        '
        Me.Label_Unit_Kolbenstange_Rechts.BackColor = System.Drawing.Color.Transparent
        Me.Label_Unit_Kolbenstange_Rechts.ForeColor = System.Drawing.Color.Black
        Me.Label_Unit_Kolbenstange_Rechts.Location = New System.Drawing.Point(260, 1)
        Me.Label_Unit_Kolbenstange_Rechts.Name = "Label_Unit_Kolbenstange_Rechts"
        Me.Label_Unit_Kolbenstange_Rechts.Size = New System.Drawing.Size(40, 19)
        Me.Label_Unit_Kolbenstange_Rechts.TabIndex = 18
        Me.Label_Unit_Kolbenstange_Rechts.Text = "_mm"
        Me.Label_Unit_Kolbenstange_Rechts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Input_Kolbenstange_Rechts
        '
        Me.Label_Input_Kolbenstange_Rechts.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_Kolbenstange_Rechts.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_Kolbenstange_Rechts.Location = New System.Drawing.Point(0, 2)
        Me.Label_Input_Kolbenstange_Rechts.Name = "Label_Input_Kolbenstange_Rechts"
        Me.Label_Input_Kolbenstange_Rechts.Size = New System.Drawing.Size(178, 18)
        Me.Label_Input_Kolbenstange_Rechts.TabIndex = 0
        Me.Label_Input_Kolbenstange_Rechts.Text = "_Schlüsselw. rechte Kolbenst. s_R:"
        Me.Label_Input_Kolbenstange_Rechts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input_Kolbenstange_Links
        '
        Me.Panel_Input_Kolbenstange_Links.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_Kolbenstange_Links.BackgroundImage = Global.jalvera.My.Resources.Resources.input_305x22
        Me.Panel_Input_Kolbenstange_Links.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input_Kolbenstange_Links.Controls.Add(Me.TextBox_Input_KS1_Links)
        Me.Panel_Input_Kolbenstange_Links.Controls.Add(Me.Label_X_Kolbenstange_Links)
        Me.Panel_Input_Kolbenstange_Links.Controls.Add(Me.TextBox_Input_KS2_Links)
        Me.Panel_Input_Kolbenstange_Links.Controls.Add(Me.Label_InputDB_Kolbenstange_Links)
        Me.Panel_Input_Kolbenstange_Links.Controls.Add(Me.Label_Unit_Kolbenstange_Links)
        Me.Panel_Input_Kolbenstange_Links.Controls.Add(Me.Label_Input_Kolbenstange_Links)
        Me.Panel_Input_Kolbenstange_Links.Location = New System.Drawing.Point(6, 125)
        Me.Panel_Input_Kolbenstange_Links.Name = "Panel_Input_Kolbenstange_Links"
        Me.Panel_Input_Kolbenstange_Links.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input_Kolbenstange_Links.TabIndex = 52
        '
        'TextBox_Input_KS1_Links
        '
        Me.TextBox_Input_KS1_Links.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input_KS1_Links.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input_KS1_Links.Location = New System.Drawing.Point(178, 1)
        Me.TextBox_Input_KS1_Links.MaxLength = 8
        Me.TextBox_Input_KS1_Links.Name = "TextBox_Input_KS1_Links"
        Me.TextBox_Input_KS1_Links.Size = New System.Drawing.Size(36, 20)
        Me.TextBox_Input_KS1_Links.TabIndex = 11
        Me.TextBox_Input_KS1_Links.Text = "10"
        Me.TextBox_Input_KS1_Links.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input_KS1_Links.WordWrap = False
        '
        'Label_X_Kolbenstange_Links
        '
        Me.Label_X_Kolbenstange_Links.BackColor = System.Drawing.Color.Transparent
        Me.Label_X_Kolbenstange_Links.ForeColor = System.Drawing.Color.Black
        Me.Label_X_Kolbenstange_Links.Location = New System.Drawing.Point(215, 1)
        Me.Label_X_Kolbenstange_Links.Name = "Label_X_Kolbenstange_Links"
        Me.Label_X_Kolbenstange_Links.Size = New System.Drawing.Size(8, 19)
        Me.Label_X_Kolbenstange_Links.TabIndex = 22
        Me.Label_X_Kolbenstange_Links.Text = "x"
        Me.Label_X_Kolbenstange_Links.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Input_KS2_Links
        '
        Me.TextBox_Input_KS2_Links.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input_KS2_Links.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input_KS2_Links.Location = New System.Drawing.Point(224, 1)
        Me.TextBox_Input_KS2_Links.MaxLength = 8
        Me.TextBox_Input_KS2_Links.Name = "TextBox_Input_KS2_Links"
        Me.TextBox_Input_KS2_Links.Size = New System.Drawing.Size(36, 20)
        Me.TextBox_Input_KS2_Links.TabIndex = 21
        Me.TextBox_Input_KS2_Links.Text = "10"
        Me.TextBox_Input_KS2_Links.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input_KS2_Links.WordWrap = False
        '
        'Label_InputDB_Kolbenstange_Links
        '
        Me.Label_InputDB_Kolbenstange_Links.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_InputDB_Kolbenstange_Links.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_InputDB_Kolbenstange_Links.ForeColor = System.Drawing.Color.Black
        Me.Label_InputDB_Kolbenstange_Links.Image = Global.jalvera.My.Resources.Resources.combo_label_120x22
        Me.Label_InputDB_Kolbenstange_Links.Location = New System.Drawing.Point(178, 0)
        Me.Label_InputDB_Kolbenstange_Links.Name = "Label_InputDB_Kolbenstange_Links"
        Me.Label_InputDB_Kolbenstange_Links.Size = New System.Drawing.Size(82, 22)
        Me.Label_InputDB_Kolbenstange_Links.TabIndex = 20
        Me.Label_InputDB_Kolbenstange_Links.Text = "1"
        Me.Label_InputDB_Kolbenstange_Links.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Unit_Kolbenstange_Links
        '
        Me.Label_Unit_Kolbenstange_Links.BackColor = System.Drawing.Color.Transparent
        Me.Label_Unit_Kolbenstange_Links.ForeColor = System.Drawing.Color.Black
        Me.Label_Unit_Kolbenstange_Links.Location = New System.Drawing.Point(260, 1)
        Me.Label_Unit_Kolbenstange_Links.Name = "Label_Unit_Kolbenstange_Links"
        Me.Label_Unit_Kolbenstange_Links.Size = New System.Drawing.Size(40, 19)
        Me.Label_Unit_Kolbenstange_Links.TabIndex = 18
        Me.Label_Unit_Kolbenstange_Links.Text = "_mm"
        Me.Label_Unit_Kolbenstange_Links.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Input_Kolbenstange_Links
        '
        Me.Label_Input_Kolbenstange_Links.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_Kolbenstange_Links.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_Kolbenstange_Links.Location = New System.Drawing.Point(0, 2)
        Me.Label_Input_Kolbenstange_Links.Name = "Label_Input_Kolbenstange_Links"
        Me.Label_Input_Kolbenstange_Links.Size = New System.Drawing.Size(178, 18)
        Me.Label_Input_Kolbenstange_Links.TabIndex = 0
        Me.Label_Input_Kolbenstange_Links.Text = "_Durchm. der Kolbenstange dKS re:"
        Me.Label_Input_Kolbenstange_Links.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input_Kolben
        '
        Me.Panel_Input_Kolben.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_Kolben.BackgroundImage = Global.jalvera.My.Resources.Resources.input_305x22
        Me.Panel_Input_Kolben.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input_Kolben.Controls.Add(Me.Label_InputDB_Kolben)
        Me.Panel_Input_Kolben.Controls.Add(Me.Label_Unit_Kolben)
        Me.Panel_Input_Kolben.Controls.Add(Me.Label_X_Kolben)
        Me.Panel_Input_Kolben.Controls.Add(Me.TextBox_Input_Kolben2)
        Me.Panel_Input_Kolben.Controls.Add(Me.TextBox_Input_Kolben)
        Me.Panel_Input_Kolben.Controls.Add(Me.Label_Input_Kolben)
        Me.Panel_Input_Kolben.Controls.Add(Me.ComboBox_Input_Kolben)
        Me.Panel_Input_Kolben.Location = New System.Drawing.Point(6, 100)
        Me.Panel_Input_Kolben.Name = "Panel_Input_Kolben"
        Me.Panel_Input_Kolben.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input_Kolben.TabIndex = 51
        '
        'Label_InputDB_Kolben
        '
        Me.Label_InputDB_Kolben.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_InputDB_Kolben.ForeColor = System.Drawing.Color.Black
        Me.Label_InputDB_Kolben.Image = Global.jalvera.My.Resources.Resources.combo_label_120x22
        Me.Label_InputDB_Kolben.Location = New System.Drawing.Point(178, 0)
        Me.Label_InputDB_Kolben.Name = "Label_InputDB_Kolben"
        Me.Label_InputDB_Kolben.Size = New System.Drawing.Size(82, 22)
        Me.Label_InputDB_Kolben.TabIndex = 22
        Me.Label_InputDB_Kolben.Text = "10"
        Me.Label_InputDB_Kolben.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Unit_Kolben
        '
        Me.Label_Unit_Kolben.BackColor = System.Drawing.Color.Transparent
        Me.Label_Unit_Kolben.ForeColor = System.Drawing.Color.Black
        Me.Label_Unit_Kolben.Location = New System.Drawing.Point(260, 1)
        Me.Label_Unit_Kolben.Name = "Label_Unit_Kolben"
        Me.Label_Unit_Kolben.Size = New System.Drawing.Size(40, 19)
        Me.Label_Unit_Kolben.TabIndex = 18
        Me.Label_Unit_Kolben.Text = "_mm"
        Me.Label_Unit_Kolben.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_X_Kolben
        '
        Me.Label_X_Kolben.BackColor = System.Drawing.Color.Transparent
        Me.Label_X_Kolben.ForeColor = System.Drawing.Color.Black
        Me.Label_X_Kolben.Location = New System.Drawing.Point(215, 1)
        Me.Label_X_Kolben.Name = "Label_X_Kolben"
        Me.Label_X_Kolben.Size = New System.Drawing.Size(8, 19)
        Me.Label_X_Kolben.TabIndex = 21
        Me.Label_X_Kolben.Text = "x"
        Me.Label_X_Kolben.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Input_Kolben2
        '
        Me.TextBox_Input_Kolben2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input_Kolben2.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input_Kolben2.Location = New System.Drawing.Point(224, 1)
        Me.TextBox_Input_Kolben2.MaxLength = 8
        Me.TextBox_Input_Kolben2.Name = "TextBox_Input_Kolben2"
        Me.TextBox_Input_Kolben2.Size = New System.Drawing.Size(36, 20)
        Me.TextBox_Input_Kolben2.TabIndex = 20
        Me.TextBox_Input_Kolben2.Text = "25"
        Me.TextBox_Input_Kolben2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input_Kolben2.WordWrap = False
        '
        'TextBox_Input_Kolben
        '
        Me.TextBox_Input_Kolben.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input_Kolben.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input_Kolben.Location = New System.Drawing.Point(178, 1)
        Me.TextBox_Input_Kolben.MaxLength = 8
        Me.TextBox_Input_Kolben.Name = "TextBox_Input_Kolben"
        Me.TextBox_Input_Kolben.Size = New System.Drawing.Size(36, 20)
        Me.TextBox_Input_Kolben.TabIndex = 9
        Me.TextBox_Input_Kolben.Text = "25"
        Me.TextBox_Input_Kolben.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input_Kolben.WordWrap = False
        '
        'Label_Input_Kolben
        '
        Me.Label_Input_Kolben.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_Kolben.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_Kolben.Location = New System.Drawing.Point(0, 2)
        Me.Label_Input_Kolben.Name = "Label_Input_Kolben"
        Me.Label_Input_Kolben.Size = New System.Drawing.Size(178, 18)
        Me.Label_Input_Kolben.TabIndex = 0
        Me.Label_Input_Kolben.Text = "_Kolbendurchmesser / BG:"
        Me.Label_Input_Kolben.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_Input_Kolben
        '
        Me.ComboBox_Input_Kolben.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Input_Kolben.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Input_Kolben.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Input_Kolben.FormattingEnabled = True
        Me.ComboBox_Input_Kolben.Location = New System.Drawing.Point(178, 0)
        Me.ComboBox_Input_Kolben.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Input_Kolben.Name = "ComboBox_Input_Kolben"
        Me.ComboBox_Input_Kolben.Size = New System.Drawing.Size(98, 21)
        Me.ComboBox_Input_Kolben.TabIndex = 10
        '
        'Panel_Input_Choice
        '
        Me.Panel_Input_Choice.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_Choice.BackgroundImage = Global.jalvera.My.Resources.Resources.input_360x22
        Me.Panel_Input_Choice.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input_Choice.Controls.Add(Me.Label_Input_Choice)
        Me.Panel_Input_Choice.Controls.Add(Me.Label_InputDB_Choice)
        Me.Panel_Input_Choice.Controls.Add(Me.ComboBox_Input_Choice)
        Me.Panel_Input_Choice.Controls.Add(Me.TextBox_Input_ChoiceHerst)
        Me.Panel_Input_Choice.Controls.Add(Me.TextBox_Input_ChoiceType)
        Me.Panel_Input_Choice.Location = New System.Drawing.Point(6, 75)
        Me.Panel_Input_Choice.Name = "Panel_Input_Choice"
        Me.Panel_Input_Choice.Size = New System.Drawing.Size(360, 22)
        Me.Panel_Input_Choice.TabIndex = 50
        '
        'Label_Input_Choice
        '
        Me.Label_Input_Choice.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_Choice.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_Choice.Location = New System.Drawing.Point(0, 1)
        Me.Label_Input_Choice.Name = "Label_Input_Choice"
        Me.Label_Input_Choice.Size = New System.Drawing.Size(178, 20)
        Me.Label_Input_Choice.TabIndex = 0
        Me.Label_Input_Choice.Text = "_Hersteller und Typ:"
        Me.Label_Input_Choice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_InputDB_Choice
        '
        Me.Label_InputDB_Choice.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_InputDB_Choice.ForeColor = System.Drawing.Color.Black
        Me.Label_InputDB_Choice.Image = Global.jalvera.My.Resources.Resources.combo_label_250x22
        Me.Label_InputDB_Choice.Location = New System.Drawing.Point(178, 0)
        Me.Label_InputDB_Choice.Name = "Label_InputDB_Choice"
        Me.Label_InputDB_Choice.Size = New System.Drawing.Size(162, 22)
        Me.Label_InputDB_Choice.TabIndex = 5
        Me.Label_InputDB_Choice.Text = "1"
        Me.Label_InputDB_Choice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_Input_Choice
        '
        Me.ComboBox_Input_Choice.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Input_Choice.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Input_Choice.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Input_Choice.FormattingEnabled = True
        Me.ComboBox_Input_Choice.Location = New System.Drawing.Point(3, 0)
        Me.ComboBox_Input_Choice.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Input_Choice.Name = "ComboBox_Input_Choice"
        Me.ComboBox_Input_Choice.Size = New System.Drawing.Size(353, 21)
        Me.ComboBox_Input_Choice.TabIndex = 8
        '
        'TextBox_Input_ChoiceHerst
        '
        Me.TextBox_Input_ChoiceHerst.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input_ChoiceHerst.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input_ChoiceHerst.Location = New System.Drawing.Point(178, 1)
        Me.TextBox_Input_ChoiceHerst.MaxLength = 63
        Me.TextBox_Input_ChoiceHerst.Name = "TextBox_Input_ChoiceHerst"
        Me.TextBox_Input_ChoiceHerst.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_Input_ChoiceHerst.TabIndex = 6
        Me.TextBox_Input_ChoiceHerst.Text = "Firma XYZ"
        Me.TextBox_Input_ChoiceHerst.WordWrap = False
        '
        'TextBox_Input_ChoiceType
        '
        Me.TextBox_Input_ChoiceType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input_ChoiceType.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input_ChoiceType.Location = New System.Drawing.Point(262, 1)
        Me.TextBox_Input_ChoiceType.MaxLength = 63
        Me.TextBox_Input_ChoiceType.Name = "TextBox_Input_ChoiceType"
        Me.TextBox_Input_ChoiceType.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_Input_ChoiceType.TabIndex = 7
        Me.TextBox_Input_ChoiceType.Text = "Zylinder XYZ"
        Me.TextBox_Input_ChoiceType.WordWrap = False
        '
        'Panel_Input_Stck
        '
        Me.Panel_Input_Stck.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_Stck.BackgroundImage = Global.jalvera.My.Resources.Resources.input_305x22
        Me.Panel_Input_Stck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input_Stck.Controls.Add(Me.TextBox_Input_Stck)
        Me.Panel_Input_Stck.Controls.Add(Me.Label_Input_Stck)
        Me.Panel_Input_Stck.Location = New System.Drawing.Point(6, 50)
        Me.Panel_Input_Stck.Name = "Panel_Input_Stck"
        Me.Panel_Input_Stck.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input_Stck.TabIndex = 49
        '
        'TextBox_Input_Stck
        '
        Me.TextBox_Input_Stck.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input_Stck.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input_Stck.Location = New System.Drawing.Point(178, 1)
        Me.TextBox_Input_Stck.MaxLength = 12
        Me.TextBox_Input_Stck.Name = "TextBox_Input_Stck"
        Me.TextBox_Input_Stck.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_Input_Stck.TabIndex = 1
        Me.TextBox_Input_Stck.Text = "01"
        Me.TextBox_Input_Stck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input_Stck.WordWrap = False
        '
        'Label_Input_Stck
        '
        Me.Label_Input_Stck.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_Stck.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_Stck.Location = New System.Drawing.Point(0, 2)
        Me.Label_Input_Stck.Name = "Label_Input_Stck"
        Me.Label_Input_Stck.Size = New System.Drawing.Size(178, 18)
        Me.Label_Input_Stck.TabIndex = 0
        Me.Label_Input_Stck.Text = "_Stückzahl:"
        Me.Label_Input_Stck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input_Pos
        '
        Me.Panel_Input_Pos.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_Pos.BackgroundImage = Global.jalvera.My.Resources.Resources.input_305x22
        Me.Panel_Input_Pos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Input_Pos.Controls.Add(Me.TextBox_Input_Pos)
        Me.Panel_Input_Pos.Controls.Add(Me.Label_Input_Pos)
        Me.Panel_Input_Pos.Location = New System.Drawing.Point(6, 25)
        Me.Panel_Input_Pos.Name = "Panel_Input_Pos"
        Me.Panel_Input_Pos.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input_Pos.TabIndex = 48
        '
        'TextBox_Input_Pos
        '
        Me.TextBox_Input_Pos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input_Pos.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input_Pos.Location = New System.Drawing.Point(178, 1)
        Me.TextBox_Input_Pos.MaxLength = 16
        Me.TextBox_Input_Pos.Name = "TextBox_Input_Pos"
        Me.TextBox_Input_Pos.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_Input_Pos.TabIndex = 0
        Me.TextBox_Input_Pos.Text = "01"
        Me.TextBox_Input_Pos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Input_Pos.WordWrap = False
        '
        'Label_Input_Pos
        '
        Me.Label_Input_Pos.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input_Pos.ForeColor = System.Drawing.Color.Black
        Me.Label_Input_Pos.Location = New System.Drawing.Point(0, 2)
        Me.Label_Input_Pos.Name = "Label_Input_Pos"
        Me.Label_Input_Pos.Size = New System.Drawing.Size(178, 18)
        Me.Label_Input_Pos.TabIndex = 0
        Me.Label_Input_Pos.Text = "_Position:"
        Me.Label_Input_Pos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Head_Input
        '
        Me.Label_Head_Input.BackColor = System.Drawing.Color.Black
        Me.Label_Head_Input.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Input.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.Label_Head_Input.Image = Global.jalvera.My.Resources.Resources.headbar_small_1200x22
        Me.Label_Head_Input.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Head_Input.Location = New System.Drawing.Point(-3, 0)
        Me.Label_Head_Input.Name = "Label_Head_Input"
        Me.Label_Head_Input.Size = New System.Drawing.Size(780, 22)
        Me.Label_Head_Input.TabIndex = 3
        Me.Label_Head_Input.Text = "_  EINGABEWERTE"
        Me.Label_Head_Input.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_Unit_C
        '
        Me.ComboBox_Unit_C.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_C.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_C.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_C.FormattingEnabled = True
        Me.ComboBox_Unit_C.Location = New System.Drawing.Point(258, 275)
        Me.ComboBox_Unit_C.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_C.Name = "ComboBox_Unit_C"
        Me.ComboBox_Unit_C.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox_Unit_C.TabIndex = 60
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.Black
        Me.ToolStrip1.BackgroundImage = Global.jalvera.My.Resources.Resources.toolbar_34x34
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ts_Exit, Me.ToolStripSeparator2, Me.ts_Accept, Me.ToolStripSeparator3, Me.ts_CylShowDB, Me.ts_CylShowUser, Me.ToolStripSeparator7, Me.ts_DecPlus, Me.ts_DecMinus, Me.ToolStripSeparator4, Me.ts_Tool_Derf, Me.ts_Tool_Knickung, Me.ts_Tool_UnitConv, Me.ToolStripSeparator6, Me.ts_ShowHelpFile, Me.ToolStripSeparator5})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1018, 34)
        Me.ToolStrip1.TabIndex = 10
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.AutoSize = False
        Me.ToolStripSeparator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.ToolStripSeparator1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(2, 34)
        '
        'ts_Exit
        '
        Me.ts_Exit.AutoSize = False
        Me.ts_Exit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_Exit.Image = Global.jalvera.My.Resources.Resources.cancel_16_tb
        Me.ts_Exit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_Exit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_Exit.Name = "ts_Exit"
        Me.ts_Exit.Size = New System.Drawing.Size(26, 26)
        Me.ts_Exit.Text = "_Werkstoffauswahl abbrechen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.AutoSize = False
        Me.ToolStripSeparator2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.ToolStripSeparator2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(2, 34)
        '
        'ts_Accept
        '
        Me.ts_Accept.AutoSize = False
        Me.ts_Accept.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_Accept.Image = Global.jalvera.My.Resources.Resources.accept_16
        Me.ts_Accept.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_Accept.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_Accept.Name = "ts_Accept"
        Me.ts_Accept.Size = New System.Drawing.Size(26, 26)
        Me.ts_Accept.Text = "_Werkstoff übernehmen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.AutoSize = False
        Me.ToolStripSeparator3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(2, 34)
        '
        'ts_CylShowDB
        '
        Me.ts_CylShowDB.AutoSize = False
        Me.ts_CylShowDB.Checked = True
        Me.ts_CylShowDB.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ts_CylShowDB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_CylShowDB.Image = Global.jalvera.My.Resources.Resources.table_16
        Me.ts_CylShowDB.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_CylShowDB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_CylShowDB.Name = "ts_CylShowDB"
        Me.ts_CylShowDB.Size = New System.Drawing.Size(26, 26)
        Me.ts_CylShowDB.Text = "_Werkstoff aus Datenbank"
        '
        'ts_CylShowUser
        '
        Me.ts_CylShowUser.AutoSize = False
        Me.ts_CylShowUser.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_CylShowUser.Image = Global.jalvera.My.Resources.Resources.user_16
        Me.ts_CylShowUser.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_CylShowUser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_CylShowUser.Name = "ts_CylShowUser"
        Me.ts_CylShowUser.Size = New System.Drawing.Size(26, 26)
        Me.ts_CylShowUser.Text = "_Benutzerdefinierter Werkstoff"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.AutoSize = False
        Me.ToolStripSeparator7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(2, 34)
        '
        'ts_DecPlus
        '
        Me.ts_DecPlus.AutoSize = False
        Me.ts_DecPlus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_DecPlus.Image = Global.jalvera.My.Resources.Resources.decplus_24
        Me.ts_DecPlus.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_DecPlus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_DecPlus.Name = "ts_DecPlus"
        Me.ts_DecPlus.Size = New System.Drawing.Size(26, 26)
        Me.ts_DecPlus.Text = "_Dezimalstelle hinzufügen"
        '
        'ts_DecMinus
        '
        Me.ts_DecMinus.AutoSize = False
        Me.ts_DecMinus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_DecMinus.Image = Global.jalvera.My.Resources.Resources.decminus_24
        Me.ts_DecMinus.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_DecMinus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_DecMinus.Name = "ts_DecMinus"
        Me.ts_DecMinus.Size = New System.Drawing.Size(26, 26)
        Me.ts_DecMinus.Text = "_Dezimalstelle löschen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.AutoSize = False
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(2, 34)
        '
        'ts_Tool_Derf
        '
        Me.ts_Tool_Derf.AutoSize = False
        Me.ts_Tool_Derf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_Tool_Derf.Image = Global.jalvera.My.Resources.Resources.tool_derf_24
        Me.ts_Tool_Derf.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_Tool_Derf.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_Tool_Derf.Name = "ts_Tool_Derf"
        Me.ts_Tool_Derf.Size = New System.Drawing.Size(27, 26)
        Me.ts_Tool_Derf.Text = "_Tool1"
        Me.ts_Tool_Derf.ToolTipText = "_Tool1"
        '
        'ts_Tool_Knickung
        '
        Me.ts_Tool_Knickung.AutoSize = False
        Me.ts_Tool_Knickung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_Tool_Knickung.Image = Global.jalvera.My.Resources.Resources.tool_knickung_24
        Me.ts_Tool_Knickung.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_Tool_Knickung.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_Tool_Knickung.Name = "ts_Tool_Knickung"
        Me.ts_Tool_Knickung.Size = New System.Drawing.Size(27, 26)
        Me.ts_Tool_Knickung.Text = "_Tool2"
        '
        'ts_Tool_UnitConv
        '
        Me.ts_Tool_UnitConv.AutoSize = False
        Me.ts_Tool_UnitConv.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_Tool_UnitConv.Image = Global.jalvera.My.Resources.Resources.tool_unitconv_24
        Me.ts_Tool_UnitConv.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_Tool_UnitConv.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_Tool_UnitConv.Name = "ts_Tool_UnitConv"
        Me.ts_Tool_UnitConv.Size = New System.Drawing.Size(27, 26)
        Me.ts_Tool_UnitConv.Text = "_Tool3"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.AutoSize = False
        Me.ToolStripSeparator6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(2, 34)
        '
        'ts_ShowHelpFile
        '
        Me.ts_ShowHelpFile.AutoSize = False
        Me.ts_ShowHelpFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_ShowHelpFile.Image = Global.jalvera.My.Resources.Resources.helpfile_24
        Me.ts_ShowHelpFile.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ts_ShowHelpFile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_ShowHelpFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_ShowHelpFile.Name = "ts_ShowHelpFile"
        Me.ts_ShowHelpFile.Size = New System.Drawing.Size(26, 26)
        Me.ts_ShowHelpFile.Text = "_Handbuch anzeigen"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.AutoSize = False
        Me.ToolStripSeparator5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(2, 34)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MenuStrip1.BackgroundImage = Global.jalvera.My.Resources.Resources.menubar_24x24
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ms_Choice, Me.ms_View, Me.ms_Extra, Me.ms_Help})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1018, 24)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ms_Choice
        '
        Me.ms_Choice.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ms_Choice_Accept, Me.ToolStripSeparator8, Me.ms_Choice_Cancel})
        Me.ms_Choice.Name = "ms_Choice"
        Me.ms_Choice.Size = New System.Drawing.Size(69, 20)
        Me.ms_Choice.Text = "_Auswahl"
        '
        'ms_Choice_Accept
        '
        Me.ms_Choice_Accept.Image = Global.jalvera.My.Resources.Resources.accept_16
        Me.ms_Choice_Accept.Name = "ms_Choice_Accept"
        Me.ms_Choice_Accept.Size = New System.Drawing.Size(255, 22)
        Me.ms_Choice_Accept.Text = "_Stücklisten-Position übernehmen"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(252, 6)
        '
        'ms_Choice_Cancel
        '
        Me.ms_Choice_Cancel.Image = Global.jalvera.My.Resources.Resources.cancel_16
        Me.ms_Choice_Cancel.Name = "ms_Choice_Cancel"
        Me.ms_Choice_Cancel.Size = New System.Drawing.Size(255, 22)
        Me.ms_Choice_Cancel.Text = "_Bearbeitung abbrechen"
        '
        'ms_View
        '
        Me.ms_View.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ms_CylShowDB, Me.ms_CylShowUser})
        Me.ms_View.Name = "ms_View"
        Me.ms_View.Size = New System.Drawing.Size(64, 20)
        Me.ms_View.Text = "_Ansicht"
        '
        'ms_CylShowDB
        '
        Me.ms_CylShowDB.Image = Global.jalvera.My.Resources.Resources.table_16
        Me.ms_CylShowDB.Name = "ms_CylShowDB"
        Me.ms_CylShowDB.Size = New System.Drawing.Size(301, 22)
        Me.ms_CylShowDB.Text = "_Pneumatischer Antrieb aus Datenbank"
        '
        'ms_CylShowUser
        '
        Me.ms_CylShowUser.Image = Global.jalvera.My.Resources.Resources.user_16
        Me.ms_CylShowUser.Name = "ms_CylShowUser"
        Me.ms_CylShowUser.Size = New System.Drawing.Size(301, 22)
        Me.ms_CylShowUser.Text = "_Pneumatischer Antrieb - benutzerdefiniert"
        '
        'ms_Extra
        '
        Me.ms_Extra.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ms_Tool_Derf, Me.ms_Tool_Knickung, Me.ms_Tool_UnitConv})
        Me.ms_Extra.Name = "ms_Extra"
        Me.ms_Extra.Size = New System.Drawing.Size(54, 20)
        Me.ms_Extra.Text = "_Extras"
        '
        'ms_Tool_Derf
        '
        Me.ms_Tool_Derf.Image = Global.jalvera.My.Resources.Resources.tool_derf_24
        Me.ms_Tool_Derf.Name = "ms_Tool_Derf"
        Me.ms_Tool_Derf.Size = New System.Drawing.Size(109, 22)
        Me.ms_Tool_Derf.Text = "_Tool1"
        '
        'ms_Tool_Knickung
        '
        Me.ms_Tool_Knickung.Image = Global.jalvera.My.Resources.Resources.tool_knickung_24
        Me.ms_Tool_Knickung.Name = "ms_Tool_Knickung"
        Me.ms_Tool_Knickung.Size = New System.Drawing.Size(109, 22)
        Me.ms_Tool_Knickung.Text = "_Tool2"
        '
        'ms_Tool_UnitConv
        '
        Me.ms_Tool_UnitConv.Image = Global.jalvera.My.Resources.Resources.tool_unitconv_24
        Me.ms_Tool_UnitConv.Name = "ms_Tool_UnitConv"
        Me.ms_Tool_UnitConv.Size = New System.Drawing.Size(109, 22)
        Me.ms_Tool_UnitConv.Text = "_Tool3"
        '
        'ms_Help
        '
        Me.ms_Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ms_Help_ShowHelpfile})
        Me.ms_Help.Name = "ms_Help"
        Me.ms_Help.Size = New System.Drawing.Size(49, 20)
        Me.ms_Help.Text = "_Hilfe"
        '
        'ms_Help_ShowHelpfile
        '
        Me.ms_Help_ShowHelpfile.Image = Global.jalvera.My.Resources.Resources.helpfile_16
        Me.ms_Help_ShowHelpfile.Name = "ms_Help_ShowHelpfile"
        Me.ms_Help_ShowHelpfile.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ms_Help_ShowHelpfile.Size = New System.Drawing.Size(204, 22)
        Me.ms_Help_ShowHelpfile.Text = "_Handbuch anzeigen"
        '
        'Label_Head_Cyl
        '
        Me.Label_Head_Cyl.BackColor = System.Drawing.Color.Black
        Me.Label_Head_Cyl.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Cyl.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.Label_Head_Cyl.Image = Global.jalvera.My.Resources.Resources.headbar_small_1200x22
        Me.Label_Head_Cyl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Head_Cyl.Location = New System.Drawing.Point(-3, 0)
        Me.Label_Head_Cyl.Name = "Label_Head_Cyl"
        Me.Label_Head_Cyl.Size = New System.Drawing.Size(261, 22)
        Me.Label_Head_Cyl.TabIndex = 5
        Me.Label_Head_Cyl.Text = "_  AUSFÜHRUNG"
        Me.Label_Head_Cyl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Input_wirk
        '
        Me.Panel_Input_wirk.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_wirk.Controls.Add(Me.RadioButton_wirk_EZ)
        Me.Panel_Input_wirk.Controls.Add(Me.RadioButton_wirk_D)
        Me.Panel_Input_wirk.Controls.Add(Me.RadioButton_wirk_E)
        Me.Panel_Input_wirk.Controls.Add(Me.ShapeContainer2)
        Me.Panel_Input_wirk.Location = New System.Drawing.Point(0, 175)
        Me.Panel_Input_wirk.Name = "Panel_Input_wirk"
        Me.Panel_Input_wirk.Size = New System.Drawing.Size(200, 70)
        Me.Panel_Input_wirk.TabIndex = 50
        '
        'RadioButton_wirk_EZ
        '
        Me.RadioButton_wirk_EZ.AutoSize = True
        Me.RadioButton_wirk_EZ.Location = New System.Drawing.Point(6, 30)
        Me.RadioButton_wirk_EZ.Name = "RadioButton_wirk_EZ"
        Me.RadioButton_wirk_EZ.Size = New System.Drawing.Size(149, 17)
        Me.RadioButton_wirk_EZ.TabIndex = 17
        Me.RadioButton_wirk_EZ.Text = "_einfach wirkend, ziehend"
        Me.RadioButton_wirk_EZ.UseVisualStyleBackColor = True
        '
        'RadioButton_wirk_D
        '
        Me.RadioButton_wirk_D.AutoSize = True
        Me.RadioButton_wirk_D.Location = New System.Drawing.Point(6, 50)
        Me.RadioButton_wirk_D.Name = "RadioButton_wirk_D"
        Me.RadioButton_wirk_D.Size = New System.Drawing.Size(106, 17)
        Me.RadioButton_wirk_D.TabIndex = 16
        Me.RadioButton_wirk_D.Text = "_doppelt wirkend"
        Me.RadioButton_wirk_D.UseVisualStyleBackColor = True
        '
        'RadioButton_wirk_E
        '
        Me.RadioButton_wirk_E.AutoSize = True
        Me.RadioButton_wirk_E.Checked = True
        Me.RadioButton_wirk_E.Location = New System.Drawing.Point(6, 10)
        Me.RadioButton_wirk_E.Name = "RadioButton_wirk_E"
        Me.RadioButton_wirk_E.Size = New System.Drawing.Size(157, 17)
        Me.RadioButton_wirk_E.TabIndex = 15
        Me.RadioButton_wirk_E.TabStop = True
        Me.RadioButton_wirk_E.Text = "_einfach wirkend, drückend"
        Me.RadioButton_wirk_E.UseVisualStyleBackColor = True
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2})
        Me.ShapeContainer2.Size = New System.Drawing.Size(200, 70)
        Me.ShapeContainer2.TabIndex = 18
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.LightSlateGray
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 4
        Me.LineShape2.X2 = 196
        Me.LineShape2.Y1 = 2
        Me.LineShape2.Y2 = 2
        '
        'Panel_Input_KS
        '
        Me.Panel_Input_KS.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_KS.Controls.Add(Me.CheckBoxKS_gleich)
        Me.Panel_Input_KS.Controls.Add(Me.RadioButton_KS_B)
        Me.Panel_Input_KS.Controls.Add(Me.RadioButton_KS_E)
        Me.Panel_Input_KS.Controls.Add(Me.ShapeContainer1)
        Me.Panel_Input_KS.Location = New System.Drawing.Point(0, 100)
        Me.Panel_Input_KS.Name = "Panel_Input_KS"
        Me.Panel_Input_KS.Size = New System.Drawing.Size(200, 70)
        Me.Panel_Input_KS.TabIndex = 51
        '
        'CheckBoxKS_gleich
        '
        Me.CheckBoxKS_gleich.AutoSize = True
        Me.CheckBoxKS_gleich.Location = New System.Drawing.Point(26, 50)
        Me.CheckBoxKS_gleich.Name = "CheckBoxKS_gleich"
        Me.CheckBoxKS_gleich.Size = New System.Drawing.Size(170, 17)
        Me.CheckBoxKS_gleich.TabIndex = 51
        Me.CheckBoxKS_gleich.Text = "_beidseitig gleiche Ausführung"
        Me.CheckBoxKS_gleich.UseVisualStyleBackColor = True
        '
        'RadioButton_KS_B
        '
        Me.RadioButton_KS_B.AutoSize = True
        Me.RadioButton_KS_B.Location = New System.Drawing.Point(6, 30)
        Me.RadioButton_KS_B.Name = "RadioButton_KS_B"
        Me.RadioButton_KS_B.Size = New System.Drawing.Size(143, 17)
        Me.RadioButton_KS_B.TabIndex = 18
        Me.RadioButton_KS_B.Text = "_Kolbenstange beidseitig"
        Me.RadioButton_KS_B.UseVisualStyleBackColor = True
        '
        'RadioButton_KS_E
        '
        Me.RadioButton_KS_E.AutoSize = True
        Me.RadioButton_KS_E.Checked = True
        Me.RadioButton_KS_E.Location = New System.Drawing.Point(6, 10)
        Me.RadioButton_KS_E.Name = "RadioButton_KS_E"
        Me.RadioButton_KS_E.Size = New System.Drawing.Size(137, 17)
        Me.RadioButton_KS_E.TabIndex = 17
        Me.RadioButton_KS_E.TabStop = True
        Me.RadioButton_KS_E.Text = "_Kolbenstange einseitig"
        Me.RadioButton_KS_E.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(200, 70)
        Me.ShapeContainer1.TabIndex = 52
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.LightSlateGray
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 4
        Me.LineShape1.X2 = 196
        Me.LineShape1.Y1 = 2
        Me.LineShape1.Y2 = 2
        '
        'Panel_Input_KS_RQ
        '
        Me.Panel_Input_KS_RQ.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_KS_RQ.Controls.Add(Me.RadioButton_KS_Rechteck)
        Me.Panel_Input_KS_RQ.Controls.Add(Me.RadioButton_KS_Hex)
        Me.Panel_Input_KS_RQ.Controls.Add(Me.RadioButton_KS_Q)
        Me.Panel_Input_KS_RQ.Controls.Add(Me.RadioButton_KS_R)
        Me.Panel_Input_KS_RQ.Controls.Add(Me.ShapeContainer3)
        Me.Panel_Input_KS_RQ.Location = New System.Drawing.Point(0, 250)
        Me.Panel_Input_KS_RQ.Name = "Panel_Input_KS_RQ"
        Me.Panel_Input_KS_RQ.Size = New System.Drawing.Size(200, 90)
        Me.Panel_Input_KS_RQ.TabIndex = 52
        '
        'RadioButton_KS_Rechteck
        '
        Me.RadioButton_KS_Rechteck.AutoSize = True
        Me.RadioButton_KS_Rechteck.Location = New System.Drawing.Point(6, 70)
        Me.RadioButton_KS_Rechteck.Name = "RadioButton_KS_Rechteck"
        Me.RadioButton_KS_Rechteck.Size = New System.Drawing.Size(196, 17)
        Me.RadioButton_KS_Rechteck.TabIndex = 22
        Me.RadioButton_KS_Rechteck.Text = "_einseitig rechteckige Kolbenstange"
        Me.RadioButton_KS_Rechteck.UseVisualStyleBackColor = True
        '
        'RadioButton_KS_Hex
        '
        Me.RadioButton_KS_Hex.AutoSize = True
        Me.RadioButton_KS_Hex.Location = New System.Drawing.Point(6, 50)
        Me.RadioButton_KS_Hex.Name = "RadioButton_KS_Hex"
        Me.RadioButton_KS_Hex.Size = New System.Drawing.Size(195, 17)
        Me.RadioButton_KS_Hex.TabIndex = 21
        Me.RadioButton_KS_Hex.Text = "_einseitig hexagonale Kolbenstange"
        Me.RadioButton_KS_Hex.UseVisualStyleBackColor = True
        '
        'RadioButton_KS_Q
        '
        Me.RadioButton_KS_Q.AutoSize = True
        Me.RadioButton_KS_Q.Location = New System.Drawing.Point(6, 30)
        Me.RadioButton_KS_Q.Name = "RadioButton_KS_Q"
        Me.RadioButton_KS_Q.Size = New System.Drawing.Size(199, 17)
        Me.RadioButton_KS_Q.TabIndex = 20
        Me.RadioButton_KS_Q.Text = "_runde + quadratische Kolbenstange"
        Me.RadioButton_KS_Q.UseVisualStyleBackColor = True
        '
        'RadioButton_KS_R
        '
        Me.RadioButton_KS_R.AutoSize = True
        Me.RadioButton_KS_R.Checked = True
        Me.RadioButton_KS_R.Location = New System.Drawing.Point(6, 10)
        Me.RadioButton_KS_R.Name = "RadioButton_KS_R"
        Me.RadioButton_KS_R.Size = New System.Drawing.Size(126, 17)
        Me.RadioButton_KS_R.TabIndex = 19
        Me.RadioButton_KS_R.TabStop = True
        Me.RadioButton_KS_R.Text = "_runde Kolbenstange"
        Me.RadioButton_KS_R.UseVisualStyleBackColor = True
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3})
        Me.ShapeContainer3.Size = New System.Drawing.Size(200, 90)
        Me.ShapeContainer3.TabIndex = 23
        Me.ShapeContainer3.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.Color.LightSlateGray
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 4
        Me.LineShape3.X2 = 196
        Me.LineShape3.Y1 = 2
        Me.LineShape3.Y2 = 2
        '
        'Panel_Input_KolbenTyp
        '
        Me.Panel_Input_KolbenTyp.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Input_KolbenTyp.Controls.Add(Me.RadioButton_KTyp_Schwenk)
        Me.Panel_Input_KolbenTyp.Controls.Add(Me.RadioButton_KTyp_Fl)
        Me.Panel_Input_KolbenTyp.Controls.Add(Me.RadioButton_KTyp_Rd)
        Me.Panel_Input_KolbenTyp.Location = New System.Drawing.Point(0, 25)
        Me.Panel_Input_KolbenTyp.Name = "Panel_Input_KolbenTyp"
        Me.Panel_Input_KolbenTyp.Size = New System.Drawing.Size(200, 62)
        Me.Panel_Input_KolbenTyp.TabIndex = 54
        '
        'RadioButton_KTyp_Schwenk
        '
        Me.RadioButton_KTyp_Schwenk.AutoSize = True
        Me.RadioButton_KTyp_Schwenk.Location = New System.Drawing.Point(6, 42)
        Me.RadioButton_KTyp_Schwenk.Name = "RadioButton_KTyp_Schwenk"
        Me.RadioButton_KTyp_Schwenk.Size = New System.Drawing.Size(111, 17)
        Me.RadioButton_KTyp_Schwenk.TabIndex = 19
        Me.RadioButton_KTyp_Schwenk.Text = "_Schwenkzylinder"
        Me.RadioButton_KTyp_Schwenk.UseVisualStyleBackColor = True
        '
        'RadioButton_KTyp_Fl
        '
        Me.RadioButton_KTyp_Fl.AutoSize = True
        Me.RadioButton_KTyp_Fl.Location = New System.Drawing.Point(6, 22)
        Me.RadioButton_KTyp_Fl.Name = "RadioButton_KTyp_Fl"
        Me.RadioButton_KTyp_Fl.Size = New System.Drawing.Size(92, 17)
        Me.RadioButton_KTyp_Fl.TabIndex = 18
        Me.RadioButton_KTyp_Fl.Text = "_Flachzylinder"
        Me.RadioButton_KTyp_Fl.UseVisualStyleBackColor = True
        '
        'RadioButton_KTyp_Rd
        '
        Me.RadioButton_KTyp_Rd.AutoSize = True
        Me.RadioButton_KTyp_Rd.Checked = True
        Me.RadioButton_KTyp_Rd.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton_KTyp_Rd.Name = "RadioButton_KTyp_Rd"
        Me.RadioButton_KTyp_Rd.Size = New System.Drawing.Size(92, 17)
        Me.RadioButton_KTyp_Rd.TabIndex = 17
        Me.RadioButton_KTyp_Rd.TabStop = True
        Me.RadioButton_KTyp_Rd.Text = "_Rundzylinder"
        Me.RadioButton_KTyp_Rd.UseVisualStyleBackColor = True
        '
        'Panel_Cyl
        '
        Me.Panel_Cyl.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Panel_Cyl.BackgroundImage = Global.jalvera.My.Resources.Resources.bg_wood_800x400
        Me.Panel_Cyl.Controls.Add(Me.PictureBox_Cyl)
        Me.Panel_Cyl.Controls.Add(Me.Panel_Input_KolbenTyp)
        Me.Panel_Cyl.Controls.Add(Me.Panel_Input_KS_RQ)
        Me.Panel_Cyl.Controls.Add(Me.Panel_Input_KS)
        Me.Panel_Cyl.Controls.Add(Me.Panel_Input_wirk)
        Me.Panel_Cyl.Controls.Add(Me.Label_Head_Cyl)
        Me.Panel_Cyl.Location = New System.Drawing.Point(2, 60)
        Me.Panel_Cyl.Name = "Panel_Cyl"
        Me.Panel_Cyl.Size = New System.Drawing.Size(200, 410)
        Me.Panel_Cyl.TabIndex = 18
        '
        'PictureBox_Cyl
        '
        Me.PictureBox_Cyl.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Cyl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox_Cyl.Location = New System.Drawing.Point(0, 345)
        Me.PictureBox_Cyl.Name = "PictureBox_Cyl"
        Me.PictureBox_Cyl.Size = New System.Drawing.Size(200, 60)
        Me.PictureBox_Cyl.TabIndex = 63
        Me.PictureBox_Cyl.TabStop = False
        '
        'frm_jalvera_cyledit
        '
        Me.AcceptButton = Me.btn_Calc
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.btn_Exit
        Me.ClientSize = New System.Drawing.Size(1018, 496)
        Me.Controls.Add(Me.Panel_Cyl)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel_ButtonBar)
        Me.Controls.Add(Me.Panel_Results)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel_Input)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_jalvera_cyledit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_PneumaCalc"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel_ButtonBar.ResumeLayout(False)
        Me.Panel_Results.ResumeLayout(False)
        Me.Panel_Result.ResumeLayout(False)
        Me.Panel_Qges_LH.ResumeLayout(False)
        CType(Me.DataGridView_Results, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Input.ResumeLayout(False)
        Me.Panel_Info_Anschluss.ResumeLayout(False)
        Me.Panel_Input_Remarks.ResumeLayout(False)
        Me.Panel_Input_Remarks.PerformLayout()
        Me.Panel_Input_Zyklen.ResumeLayout(False)
        Me.Panel_Input_Zyklen.PerformLayout()
        Me.Panel_Input_FFeder.ResumeLayout(False)
        Me.Panel_Input_FFeder.PerformLayout()
        Me.Panel_Input_Druck.ResumeLayout(False)
        Me.Panel_Input_Druck.PerformLayout()
        Me.Panel_Input_Fr.ResumeLayout(False)
        Me.Panel_Input_Fr.PerformLayout()
        Me.Panel_Input_Hub.ResumeLayout(False)
        Me.Panel_Input_Hub.PerformLayout()
        Me.Panel_Input_Kolbenstange_Rechts.ResumeLayout(False)
        Me.Panel_Input_Kolbenstange_Rechts.PerformLayout()
        Me.Panel_Input_Kolbenstange_Links.ResumeLayout(False)
        Me.Panel_Input_Kolbenstange_Links.PerformLayout()
        Me.Panel_Input_Kolben.ResumeLayout(False)
        Me.Panel_Input_Kolben.PerformLayout()
        Me.Panel_Input_Choice.ResumeLayout(False)
        Me.Panel_Input_Choice.PerformLayout()
        Me.Panel_Input_Stck.ResumeLayout(False)
        Me.Panel_Input_Stck.PerformLayout()
        Me.Panel_Input_Pos.ResumeLayout(False)
        Me.Panel_Input_Pos.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel_Input_wirk.ResumeLayout(False)
        Me.Panel_Input_wirk.PerformLayout()
        Me.Panel_Input_KS.ResumeLayout(False)
        Me.Panel_Input_KS.PerformLayout()
        Me.Panel_Input_KS_RQ.ResumeLayout(False)
        Me.Panel_Input_KS_RQ.PerformLayout()
        Me.Panel_Input_KolbenTyp.ResumeLayout(False)
        Me.Panel_Input_KolbenTyp.PerformLayout()
        Me.Panel_Cyl.ResumeLayout(False)
        CType(Me.PictureBox_Cyl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
