Partial Public Class frm_jalvera_main

    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_jalvera_main))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridView_JALVERA = New System.Windows.Forms.DataGridView()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Panel_Result = New System.Windows.Forms.Panel()
        Me.Panel_Qges_LH = New System.Windows.Forms.Panel()
        Me.Label_JALVERA_Qges = New System.Windows.Forms.Label()
        Me.ULabel_Q = New System.Windows.Forms.Label()
        Me.Label_Result1 = New System.Windows.Forms.Label()
        Me.ComboBox_Unit_Q = New System.Windows.Forms.ComboBox()
        Me.ToolTip_Unit_Q = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel_Auswahl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_Count = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_DS = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_Date = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_Time = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts_Exit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts_NewProject = New System.Windows.Forms.ToolStripButton()
        Me.ts_OpenFile = New System.Windows.Forms.ToolStripButton()
        Me.ts_SaveFile = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts_Print = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts_RecAdd = New System.Windows.Forms.ToolStripButton()
        Me.ts_RecCopy = New System.Windows.Forms.ToolStripButton()
        Me.ts_RecEdit = New System.Windows.Forms.ToolStripButton()
        Me.ts_RecDel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts_DecPlus = New System.Windows.Forms.ToolStripButton()
        Me.ts_DecMinus = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts_Tool_Derf = New System.Windows.Forms.ToolStripButton()
        Me.ts_Tool_Knickung = New System.Windows.Forms.ToolStripButton()
        Me.ts_Tool_UnitConv = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts_ShowHelpFile = New System.Windows.Forms.ToolStripButton()
        Me.ts_SeparatorX = New System.Windows.Forms.ToolStripSeparator()
        Me.ts_OrderForm = New System.Windows.Forms.ToolStripButton()
        Me.ts_Activate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts_SharewareLabel = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ms_File = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_NewProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_OpenFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ms_SaveFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_FileSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ms_ProjectDescription = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ms_File_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ms_File_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_File_PrintPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ms_Recent0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Recent1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Recent2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Recent3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ms_File_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Edit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_RecAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_RecCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_RecEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_RecDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Settings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Settings_Settings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Extra = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Tool_Derf = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Tool_Knickung = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Tool_UnitConv = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Help_ShowHelpfile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Help_License = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ms_Help_OrderForm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Help_Activate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ms_Help_Intro = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ms_Help_Homepage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Help_CheckVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.ms_Help_CylUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ms_Help_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.picEmpty = New System.Windows.Forms.PictureBox()
        CType(Me.DataGridView_JALVERA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Result.SuspendLayout()
        Me.Panel_Qges_LH.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.picEmpty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'DataGridView_JALVERA
        '
        Me.DataGridView_JALVERA.AllowUserToAddRows = False
        Me.DataGridView_JALVERA.AllowUserToDeleteRows = False
        Me.DataGridView_JALVERA.AllowUserToResizeRows = False
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_JALVERA.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridView_JALVERA.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_JALVERA.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_JALVERA.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DataGridView_JALVERA.ColumnHeadersHeight = 24
        Me.DataGridView_JALVERA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_JALVERA.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridView_JALVERA.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_JALVERA.GridColor = System.Drawing.Color.White
        Me.DataGridView_JALVERA.Location = New System.Drawing.Point(10, 61)
        Me.DataGridView_JALVERA.MultiSelect = False
        Me.DataGridView_JALVERA.Name = "DataGridView_JALVERA"
        Me.DataGridView_JALVERA.ReadOnly = True
        Me.DataGridView_JALVERA.RowHeadersVisible = False
        ' 18 rather than 17: Mono draws no cell text in a 17-pixel row with the 8.25 pt font
        Me.DataGridView_JALVERA.RowTemplate.Height = 18
        Me.DataGridView_JALVERA.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_JALVERA.ShowCellErrors = False
        Me.DataGridView_JALVERA.ShowCellToolTips = False
        Me.DataGridView_JALVERA.ShowEditingIcon = False
        Me.DataGridView_JALVERA.ShowRowErrors = False
        Me.DataGridView_JALVERA.Size = New System.Drawing.Size(1187, 265)
        Me.DataGridView_JALVERA.TabIndex = 11
        Me.DataGridView_JALVERA.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Panel_Result
        '
        Me.Panel_Result.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Result.Controls.Add(Me.Panel_Qges_LH)
        Me.Panel_Result.Controls.Add(Me.ComboBox_Unit_Q)
        Me.Panel_Result.Location = New System.Drawing.Point(677, 511)
        Me.Panel_Result.Name = "Panel_Result"
        Me.Panel_Result.Size = New System.Drawing.Size(520, 24)
        Me.Panel_Result.TabIndex = 20
        '
        'Panel_Qges_LH
        '
        Me.Panel_Qges_LH.BackgroundImage = My.Resources.Resources.input_604x22
        Me.Panel_Qges_LH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Qges_LH.Controls.Add(Me.Label_JALVERA_Qges)
        Me.Panel_Qges_LH.Controls.Add(Me.ULabel_Q)
        Me.Panel_Qges_LH.Controls.Add(Me.Label_Result1)
        Me.Panel_Qges_LH.Location = New System.Drawing.Point(8, 0)
        Me.Panel_Qges_LH.Name = "Panel_Qges_LH"
        Me.Panel_Qges_LH.Size = New System.Drawing.Size(486, 22)
        Me.Panel_Qges_LH.TabIndex = 19
        '
        'Label_JALVERA_Qges
        '
        Me.Label_JALVERA_Qges.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_JALVERA_Qges.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_JALVERA_Qges.ForeColor = System.Drawing.Color.Black
        Me.Label_JALVERA_Qges.Image = My.Resources.Resources.combo_label_250x22
        Me.Label_JALVERA_Qges.Location = New System.Drawing.Point(260, 0)
        Me.Label_JALVERA_Qges.Name = "Label_JALVERA_Qges"
        Me.Label_JALVERA_Qges.Size = New System.Drawing.Size(172, 22)
        Me.Label_JALVERA_Qges.TabIndex = 13
        Me.Label_JALVERA_Qges.Text = "1"
        Me.Label_JALVERA_Qges.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_Q
        '
        Me.ULabel_Q.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Q.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Q.Location = New System.Drawing.Point(437, 0)
        Me.ULabel_Q.Name = "ULabel_Q"
        Me.ULabel_Q.Size = New System.Drawing.Size(48, 22)
        Me.ULabel_Q.TabIndex = 14
        Me.ULabel_Q.Text = "mm³/min"
        Me.ULabel_Q.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Result1
        '
        Me.Label_Result1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Result1.ForeColor = System.Drawing.Color.Black
        Me.Label_Result1.Location = New System.Drawing.Point(5, 2)
        Me.Label_Result1.Name = "Label_Result1"
        Me.Label_Result1.Size = New System.Drawing.Size(250, 18)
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
        Me.ComboBox_Unit_Q.Location = New System.Drawing.Point(441, 0)
        Me.ComboBox_Unit_Q.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_Q.Name = "ComboBox_Unit_Q"
        Me.ComboBox_Unit_Q.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox_Unit_Q.TabIndex = 18
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusStrip1.BackgroundImage = My.Resources.Resources.menubar_24x24
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel_Auswahl, Me.ToolStripStatusLabel_Count, Me.ToolStripStatusLabel_DS, Me.ToolStripStatusLabel_Date, Me.ToolStripStatusLabel_Time})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 538)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.Size = New System.Drawing.Size(1223, 24)
        Me.StatusStrip1.TabIndex = 10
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
        Me.ToolStripStatusLabel_Auswahl.Size = New System.Drawing.Size(730, 19)
        Me.ToolStripStatusLabel_Auswahl.Text = "_Ausgewählter Datensatz: XXX / XXX"
        Me.ToolStripStatusLabel_Auswahl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel_Count
        '
        Me.ToolStripStatusLabel_Count.AutoSize = False
        Me.ToolStripStatusLabel_Count.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_Count.Margin = New System.Windows.Forms.Padding(5, 3, 0, 2)
        Me.ToolStripStatusLabel_Count.Name = "ToolStripStatusLabel_Count"
        Me.ToolStripStatusLabel_Count.Padding = New System.Windows.Forms.Padding(5, 3, 0, 2)
        Me.ToolStripStatusLabel_Count.Size = New System.Drawing.Size(240, 19)
        Me.ToolStripStatusLabel_Count.Text = "_Anzahl der Stücklisten-Positionen:  12345"
        Me.ToolStripStatusLabel_Count.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.ToolStripStatusLabel_DS.Size = New System.Drawing.Size(58, 19)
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
        Me.ToolStripStatusLabel_Time.Size = New System.Drawing.Size(58, 19)
        Me.ToolStripStatusLabel_Time.Text = "24:00:59"
        Me.ToolStripStatusLabel_Time.ToolTipText = "Uhrzeit"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ToolStrip1.BackgroundImage = My.Resources.Resources.toolbar_34x34
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ts_Exit, Me.ToolStripSeparator2, Me.ts_NewProject, Me.ts_OpenFile, Me.ts_SaveFile, Me.ToolStripSeparator9, Me.ts_Print, Me.ToolStripSeparator4, Me.ts_RecAdd, Me.ts_RecCopy, Me.ts_RecEdit, Me.ts_RecDel, Me.ToolStripSeparator6, Me.ts_DecPlus, Me.ts_DecMinus, Me.ToolStripSeparator5, Me.ts_Tool_Derf, Me.ts_Tool_Knickung, Me.ts_Tool_UnitConv, Me.ToolStripSeparator13, Me.ts_ShowHelpFile, Me.ts_SeparatorX, Me.ts_OrderForm, Me.ts_Activate, Me.ToolStripSeparator14, Me.ts_SharewareLabel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1223, 34)
        Me.ToolStrip1.TabIndex = 4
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
        Me.ts_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ts_Exit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_Exit.Image = My.Resources.Resources.exit_16
        Me.ts_Exit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_Exit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_Exit.Name = "ts_Exit"
        Me.ts_Exit.Size = New System.Drawing.Size(26, 26)
        Me.ts_Exit.Text = "_PKCalc beenden"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.AutoSize = False
        Me.ToolStripSeparator2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.ToolStripSeparator2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(2, 34)
        '
        'ts_NewProject
        '
        Me.ts_NewProject.AutoSize = False
        Me.ts_NewProject.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_NewProject.Image = My.Resources.Resources.new_16
        Me.ts_NewProject.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_NewProject.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_NewProject.Name = "ts_NewProject"
        Me.ts_NewProject.Size = New System.Drawing.Size(26, 26)
        Me.ts_NewProject.Text = "_Neues Projekt"
        Me.ts_NewProject.ToolTipText = "_Neues Projekt"
        '
        'ts_OpenFile
        '
        Me.ts_OpenFile.AutoSize = False
        Me.ts_OpenFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_OpenFile.Image = My.Resources.Resources.open_16
        Me.ts_OpenFile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_OpenFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_OpenFile.Name = "ts_OpenFile"
        Me.ts_OpenFile.Size = New System.Drawing.Size(26, 26)
        Me.ts_OpenFile.Text = "_Projekt öffnen"
        '
        'ts_SaveFile
        '
        Me.ts_SaveFile.AutoSize = False
        Me.ts_SaveFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_SaveFile.Image = My.Resources.Resources.save_16
        Me.ts_SaveFile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_SaveFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_SaveFile.Name = "ts_SaveFile"
        Me.ts_SaveFile.Size = New System.Drawing.Size(26, 26)
        Me.ts_SaveFile.Text = "_Projekt speichern"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.AutoSize = False
        Me.ToolStripSeparator9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(2, 34)
        '
        'ts_Print
        '
        Me.ts_Print.AutoSize = False
        Me.ts_Print.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_Print.Image = My.Resources.Resources.print_16
        Me.ts_Print.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_Print.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_Print.Name = "ts_Print"
        Me.ts_Print.Size = New System.Drawing.Size(26, 26)
        Me.ts_Print.Text = "_Berechnung drucken"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.AutoSize = False
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(2, 34)
        '
        'ts_RecAdd
        '
        Me.ts_RecAdd.AutoSize = False
        Me.ts_RecAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_RecAdd.Image = My.Resources.Resources.recadd_16
        Me.ts_RecAdd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_RecAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_RecAdd.Name = "ts_RecAdd"
        Me.ts_RecAdd.Size = New System.Drawing.Size(26, 26)
        Me.ts_RecAdd.Text = "_Neue Stücklisten-Position erstellen"
        '
        'ts_RecCopy
        '
        Me.ts_RecCopy.AutoSize = False
        Me.ts_RecCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_RecCopy.Image = My.Resources.Resources.reccopy_16
        Me.ts_RecCopy.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_RecCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_RecCopy.Name = "ts_RecCopy"
        Me.ts_RecCopy.Size = New System.Drawing.Size(26, 26)
        Me.ts_RecCopy.Text = "_Neue Stücklisten-Position mit den Daten des markierten Datensatzes erstellen"
        '
        'ts_RecEdit
        '
        Me.ts_RecEdit.AutoSize = False
        Me.ts_RecEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_RecEdit.Image = My.Resources.Resources.recedit_16
        Me.ts_RecEdit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_RecEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_RecEdit.Name = "ts_RecEdit"
        Me.ts_RecEdit.Size = New System.Drawing.Size(28, 31)
        Me.ts_RecEdit.Text = "_Markierten Datensatz editieren"
        '
        'ts_RecDel
        '
        Me.ts_RecDel.AutoSize = False
        Me.ts_RecDel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_RecDel.Image = My.Resources.Resources.recdel_16
        Me.ts_RecDel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_RecDel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_RecDel.Name = "ts_RecDel"
        Me.ts_RecDel.Size = New System.Drawing.Size(28, 31)
        Me.ts_RecDel.Text = "_Markierten Datensatz löschen"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.AutoSize = False
        Me.ToolStripSeparator6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(2, 34)
        '
        'ts_DecPlus
        '
        Me.ts_DecPlus.AutoSize = False
        Me.ts_DecPlus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_DecPlus.Image = My.Resources.Resources.decplus_24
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
        Me.ts_DecMinus.Image = My.Resources.Resources.decminus_24
        Me.ts_DecMinus.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_DecMinus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_DecMinus.Name = "ts_DecMinus"
        Me.ts_DecMinus.Size = New System.Drawing.Size(26, 26)
        Me.ts_DecMinus.Text = "_Dezimalstelle löschen"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.AutoSize = False
        Me.ToolStripSeparator5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(2, 34)
        '
        'ts_Tool_Derf
        '
        Me.ts_Tool_Derf.AutoSize = False
        Me.ts_Tool_Derf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_Tool_Derf.Image = My.Resources.Resources.tool_derf_24
        Me.ts_Tool_Derf.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_Tool_Derf.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_Tool_Derf.Name = "ts_Tool_Derf"
        Me.ts_Tool_Derf.Size = New System.Drawing.Size(27, 26)
        Me.ts_Tool_Derf.Text = "_Tool1"
        '
        'ts_Tool_Knickung
        '
        Me.ts_Tool_Knickung.AutoSize = False
        Me.ts_Tool_Knickung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_Tool_Knickung.Image = My.Resources.Resources.tool_knickung_24
        Me.ts_Tool_Knickung.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_Tool_Knickung.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_Tool_Knickung.Name = "ts_Tool_Knickung"
        Me.ts_Tool_Knickung.Size = New System.Drawing.Size(27, 26)
        Me.ts_Tool_Knickung.Text = "ToolStripButton1"
        '
        'ts_Tool_UnitConv
        '
        Me.ts_Tool_UnitConv.AutoSize = False
        Me.ts_Tool_UnitConv.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_Tool_UnitConv.Image = My.Resources.Resources.tool_unitconv_24
        Me.ts_Tool_UnitConv.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_Tool_UnitConv.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_Tool_UnitConv.Name = "ts_Tool_UnitConv"
        Me.ts_Tool_UnitConv.Size = New System.Drawing.Size(27, 26)
        Me.ts_Tool_UnitConv.Text = "ToolStripButton1"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.AutoSize = False
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(2, 34)
        '
        'ts_ShowHelpFile
        '
        Me.ts_ShowHelpFile.AutoSize = False
        Me.ts_ShowHelpFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_ShowHelpFile.Image = My.Resources.Resources.helpfile_24
        Me.ts_ShowHelpFile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_ShowHelpFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_ShowHelpFile.Name = "ts_ShowHelpFile"
        Me.ts_ShowHelpFile.Size = New System.Drawing.Size(26, 26)
        Me.ts_ShowHelpFile.Text = "_Handbuch anzeigen"
        '
        'ts_SeparatorX
        '
        Me.ts_SeparatorX.AutoSize = False
        Me.ts_SeparatorX.Name = "ts_SeparatorX"
        Me.ts_SeparatorX.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ts_SeparatorX.Size = New System.Drawing.Size(2, 34)
        '
        'ts_OrderForm
        '
        Me.ts_OrderForm.AutoSize = False
        Me.ts_OrderForm.Image = My.Resources.Resources.orderassistent_16
        Me.ts_OrderForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ts_OrderForm.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_OrderForm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_OrderForm.Name = "ts_OrderForm"
        Me.ts_OrderForm.Size = New System.Drawing.Size(110, 26)
        Me.ts_OrderForm.Text = "_Bestellassistent"
        '
        'ts_Activate
        '
        Me.ts_Activate.AutoSize = False
        Me.ts_Activate.Image = My.Resources.Resources.activate_16
        Me.ts_Activate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ts_Activate.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_Activate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_Activate.Name = "ts_Activate"
        Me.ts_Activate.Size = New System.Drawing.Size(110, 26)
        Me.ts_Activate.Text = "_Freischalten"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.AutoSize = False
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(2, 34)
        '
        'ts_SharewareLabel
        '
        Me.ts_SharewareLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ts_SharewareLabel.ForeColor = System.Drawing.Color.Firebrick
        Me.ts_SharewareLabel.Name = "ts_SharewareLabel"
        Me.ts_SharewareLabel.Size = New System.Drawing.Size(456, 31)
        Me.ts_SharewareLabel.Text = "_unregistrierte Shareware-Version - Testzeitraum ist abgelaufen"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.menubar_24x24
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ms_File, Me.ms_Edit, Me.ms_Settings, Me.ms_Extra, Me.ms_Help})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1223, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ms_File
        '
        Me.ms_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ms_NewProject, Me.ms_OpenFile, Me.ToolStripSeparator3, Me.ms_SaveFile, Me.ms_FileSaveAs, Me.ToolStripSeparator8, Me.ms_ProjectDescription, Me.ToolStripSeparator7, Me.ms_File_Copy, Me.ToolStripSeparator10, Me.ms_File_Print, Me.ms_File_PrintPreview, Me.ToolStripSeparator11, Me.ms_Recent0, Me.ms_Recent1, Me.ms_Recent2, Me.ms_Recent3, Me.ToolStripSeparator12, Me.ms_File_Exit})
        Me.ms_File.Name = "ms_File"
        Me.ms_File.Size = New System.Drawing.Size(51, 20)
        Me.ms_File.Text = "_Datei"
        '
        'ms_NewProject
        '
        Me.ms_NewProject.Image = My.Resources.Resources.new_16
        Me.ms_NewProject.Name = "ms_NewProject"
        Me.ms_NewProject.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.ms_NewProject.Size = New System.Drawing.Size(335, 22)
        Me.ms_NewProject.Text = "_Neues Projekt"
        '
        'ms_OpenFile
        '
        Me.ms_OpenFile.Image = My.Resources.Resources.open_16
        Me.ms_OpenFile.Name = "ms_OpenFile"
        Me.ms_OpenFile.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ms_OpenFile.Size = New System.Drawing.Size(335, 22)
        Me.ms_OpenFile.Text = "_Projekt öffnen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(332, 6)
        '
        'ms_SaveFile
        '
        Me.ms_SaveFile.Image = My.Resources.Resources.save_16
        Me.ms_SaveFile.Name = "ms_SaveFile"
        Me.ms_SaveFile.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ms_SaveFile.Size = New System.Drawing.Size(335, 22)
        Me.ms_SaveFile.Text = "_Projekt speichern"
        '
        'ms_FileSaveAs
        '
        Me.ms_FileSaveAs.Image = My.Resources.Resources.saveas_16
        Me.ms_FileSaveAs.Name = "ms_FileSaveAs"
        Me.ms_FileSaveAs.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ms_FileSaveAs.Size = New System.Drawing.Size(335, 22)
        Me.ms_FileSaveAs.Text = "_Projekt speichern unter..."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(332, 6)
        '
        'ms_ProjectDescription
        '
        Me.ms_ProjectDescription.Image = My.Resources.Resources.projectdescr_16
        Me.ms_ProjectDescription.Name = "ms_ProjectDescription"
        Me.ms_ProjectDescription.Size = New System.Drawing.Size(335, 22)
        Me.ms_ProjectDescription.Text = "_Projektbeschreibung"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(332, 6)
        '
        'ms_File_Copy
        '
        Me.ms_File_Copy.Image = My.Resources.Resources.copy_16
        Me.ms_File_Copy.Name = "ms_File_Copy"
        Me.ms_File_Copy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ms_File_Copy.Size = New System.Drawing.Size(335, 22)
        Me.ms_File_Copy.Text = "_Projekt in die Zwischenablage kopieren"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(332, 6)
        '
        'ms_File_Print
        '
        Me.ms_File_Print.Image = My.Resources.Resources.print_16
        Me.ms_File_Print.Name = "ms_File_Print"
        Me.ms_File_Print.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ms_File_Print.Size = New System.Drawing.Size(335, 22)
        Me.ms_File_Print.Text = "_Projekt drucken"
        '
        'ms_File_PrintPreview
        '
        Me.ms_File_PrintPreview.Image = My.Resources.Resources.printpreview_16
        Me.ms_File_PrintPreview.Name = "ms_File_PrintPreview"
        Me.ms_File_PrintPreview.Size = New System.Drawing.Size(335, 22)
        Me.ms_File_PrintPreview.Text = "_Seitenansicht"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(332, 6)
        '
        'ms_Recent0
        '
        Me.ms_Recent0.Name = "ms_Recent0"
        Me.ms_Recent0.Size = New System.Drawing.Size(335, 22)
        Me.ms_Recent0.Text = "_1"
        '
        'ms_Recent1
        '
        Me.ms_Recent1.Name = "ms_Recent1"
        Me.ms_Recent1.Size = New System.Drawing.Size(335, 22)
        Me.ms_Recent1.Text = "_2"
        '
        'ms_Recent2
        '
        Me.ms_Recent2.Name = "ms_Recent2"
        Me.ms_Recent2.Size = New System.Drawing.Size(335, 22)
        Me.ms_Recent2.Text = "_3"
        '
        'ms_Recent3
        '
        Me.ms_Recent3.Name = "ms_Recent3"
        Me.ms_Recent3.Size = New System.Drawing.Size(335, 22)
        Me.ms_Recent3.Text = "_4"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(332, 6)
        '
        'ms_File_Exit
        '
        Me.ms_File_Exit.Image = My.Resources.Resources.exit_16
        Me.ms_File_Exit.Name = "ms_File_Exit"
        Me.ms_File_Exit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ms_File_Exit.Size = New System.Drawing.Size(335, 22)
        Me.ms_File_Exit.Text = "_PneumaCalc beenden"
        '
        'ms_Edit
        '
        Me.ms_Edit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ms_RecAdd, Me.ms_RecCopy, Me.ms_RecEdit, Me.ms_RecDel})
        Me.ms_Edit.Name = "ms_Edit"
        Me.ms_Edit.Size = New System.Drawing.Size(80, 20)
        Me.ms_Edit.Text = "_Bearbeiten"
        '
        'ms_RecAdd
        '
        Me.ms_RecAdd.Image = My.Resources.Resources.recadd_16
        Me.ms_RecAdd.Name = "ms_RecAdd"
        Me.ms_RecAdd.Size = New System.Drawing.Size(486, 22)
        Me.ms_RecAdd.Text = "_Neue Stücklisten-Position erstellen"
        '
        'ms_RecCopy
        '
        Me.ms_RecCopy.Image = My.Resources.Resources.reccopy_16
        Me.ms_RecCopy.Name = "ms_RecCopy"
        Me.ms_RecCopy.Size = New System.Drawing.Size(486, 22)
        Me.ms_RecCopy.Text = "_Neue Stücklisten-Position mit den Daten des markierten Datensatzes erstellen"
        '
        'ms_RecEdit
        '
        Me.ms_RecEdit.Image = My.Resources.Resources.recedit_16
        Me.ms_RecEdit.Name = "ms_RecEdit"
        Me.ms_RecEdit.Size = New System.Drawing.Size(486, 22)
        Me.ms_RecEdit.Text = "_Markierten Datensatz editieren"
        '
        'ms_RecDel
        '
        Me.ms_RecDel.Image = My.Resources.Resources.recdel_16
        Me.ms_RecDel.Name = "ms_RecDel"
        Me.ms_RecDel.Size = New System.Drawing.Size(486, 22)
        Me.ms_RecDel.Text = "_Markierten Datensatz löschen"
        '
        'ms_Settings
        '
        Me.ms_Settings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ms_Settings_Settings})
        Me.ms_Settings.Name = "ms_Settings"
        Me.ms_Settings.Size = New System.Drawing.Size(95, 20)
        Me.ms_Settings.Text = "_Einstellungen"
        '
        'ms_Settings_Settings
        '
        Me.ms_Settings_Settings.Image = My.Resources.Resources.settings_16
        Me.ms_Settings_Settings.Name = "ms_Settings_Settings"
        Me.ms_Settings_Settings.Size = New System.Drawing.Size(228, 22)
        Me.ms_Settings_Settings.Text = "_PneumaCalc - Einstellungen"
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
        Me.ms_Tool_Derf.Image = My.Resources.Resources.tool_derf_24
        Me.ms_Tool_Derf.Name = "ms_Tool_Derf"
        Me.ms_Tool_Derf.Size = New System.Drawing.Size(354, 22)
        Me.ms_Tool_Derf.Text = "_Berechnung des erforderlichen Kolbendurchmessers"
        '
        'ms_Tool_Knickung
        '
        Me.ms_Tool_Knickung.Image = My.Resources.Resources.tool_knickung_24
        Me.ms_Tool_Knickung.Name = "ms_Tool_Knickung"
        Me.ms_Tool_Knickung.Size = New System.Drawing.Size(354, 22)
        Me.ms_Tool_Knickung.Text = "_Überprüfung der Knickbelastung der Kolbenstange"
        '
        'ms_Tool_UnitConv
        '
        Me.ms_Tool_UnitConv.Image = My.Resources.Resources.tool_unitconv_24
        Me.ms_Tool_UnitConv.Name = "ms_Tool_UnitConv"
        Me.ms_Tool_UnitConv.Size = New System.Drawing.Size(354, 22)
        Me.ms_Tool_UnitConv.Text = "_Einheitenumrechnung für Drücke"
        '
        'ms_Help
        '
        Me.ms_Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ms_Help_ShowHelpfile, Me.ms_Help_License, Me.ToolStripMenuItem1, Me.ms_Help_OrderForm, Me.ms_Help_Activate, Me.ToolStripMenuItem2, Me.ms_Help_Intro, Me.ToolStripMenuItem3, Me.ms_Help_Homepage, Me.ms_Help_CheckVersion, Me.ms_Help_CylUpdate, Me.ToolStripMenuItem4, Me.ms_Help_Info})
        Me.ms_Help.Name = "ms_Help"
        Me.ms_Help.Size = New System.Drawing.Size(49, 20)
        Me.ms_Help.Text = "_Hilfe"
        '
        'ms_Help_ShowHelpfile
        '
        Me.ms_Help_ShowHelpfile.Image = My.Resources.Resources.helpfile_16
        Me.ms_Help_ShowHelpfile.Name = "ms_Help_ShowHelpfile"
        Me.ms_Help_ShowHelpfile.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ms_Help_ShowHelpfile.Size = New System.Drawing.Size(298, 22)
        Me.ms_Help_ShowHelpfile.Text = "_Handbuch anzeigen"
        '
        'ms_Help_License
        '
        Me.ms_Help_License.Image = My.Resources.Resources.licensefile_16
        Me.ms_Help_License.Name = "ms_Help_License"
        Me.ms_Help_License.Size = New System.Drawing.Size(298, 22)
        Me.ms_Help_License.Text = "_Lizenzvereinbarungen anzeigen"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(295, 6)
        '
        'ms_Help_OrderForm
        '
        Me.ms_Help_OrderForm.Image = My.Resources.Resources.orderassistent_16
        Me.ms_Help_OrderForm.Name = "ms_Help_OrderForm"
        Me.ms_Help_OrderForm.Size = New System.Drawing.Size(298, 22)
        Me.ms_Help_OrderForm.Text = "_Bestellassistent"
        '
        'ms_Help_Activate
        '
        Me.ms_Help_Activate.Image = My.Resources.Resources.activate_16
        Me.ms_Help_Activate.Name = "ms_Help_Activate"
        Me.ms_Help_Activate.Size = New System.Drawing.Size(298, 22)
        Me.ms_Help_Activate.Text = "_Software freischalten"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(295, 6)
        '
        'ms_Help_Intro
        '
        Me.ms_Help_Intro.Name = "ms_Help_Intro"
        Me.ms_Help_Intro.Size = New System.Drawing.Size(298, 22)
        Me.ms_Help_Intro.Text = "_Intro anzeigen"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(295, 6)
        '
        'ms_Help_Homepage
        '
        Me.ms_Help_Homepage.Image = My.Resources.Resources.lormelinhome_16
        Me.ms_Help_Homepage.Name = "ms_Help_Homepage"
        Me.ms_Help_Homepage.Size = New System.Drawing.Size(298, 22)
        Me.ms_Help_Homepage.Text = "_lormelin Homepage"
        '
        'ms_Help_CheckVersion
        '
        Me.ms_Help_CheckVersion.Image = My.Resources.Resources.update_16
        Me.ms_Help_CheckVersion.Name = "ms_Help_CheckVersion"
        Me.ms_Help_CheckVersion.Size = New System.Drawing.Size(298, 22)
        Me.ms_Help_CheckVersion.Text = "_Version auf Aktualität überprüfen (online)"
        '
        'ms_Help_CylUpdate
        '
        Me.ms_Help_CylUpdate.Name = "ms_Help_CylUpdate"
        Me.ms_Help_CylUpdate.Size = New System.Drawing.Size(298, 22)
        Me.ms_Help_CylUpdate.Text = "_Zylinderdatenbank aktualisieren"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(295, 6)
        '
        'ms_Help_Info
        '
        Me.ms_Help_Info.Image = My.Resources.Resources.infobubble_16
        Me.ms_Help_Info.Name = "ms_Help_Info"
        Me.ms_Help_Info.Size = New System.Drawing.Size(298, 22)
        Me.ms_Help_Info.Text = "_Info zu PneumaCalc"
        '
        'picEmpty
        '
        Me.picEmpty.ErrorImage = My.Resources.Resources.empty_16
        Me.picEmpty.Location = New System.Drawing.Point(21, 344)
        Me.picEmpty.Name = "picEmpty"
        Me.picEmpty.Size = New System.Drawing.Size(24, 27)
        Me.picEmpty.TabIndex = 19
        Me.picEmpty.TabStop = False
        Me.picEmpty.Visible = False
        '
        'frm_jalvera_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1223, 562)
        Me.Controls.Add(Me.Panel_Result)
        Me.Controls.Add(Me.DataGridView_JALVERA)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.picEmpty)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frm_jalvera_main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_PneumaCalc"
        CType(Me.DataGridView_JALVERA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Result.ResumeLayout(False)
        Me.Panel_Qges_LH.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.picEmpty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
