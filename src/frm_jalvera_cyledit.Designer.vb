<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_jalvera_cyledit
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ms_Choice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ms_Choice_Accept As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ms_Choice_Cancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ms_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ms_CylShowDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ms_CylShowUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ms_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ms_Help_ShowHelpfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ts_Exit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ts_Accept As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ts_CylShowDB As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_CylShowUser As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ts_DecPlus As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ts_Tool_Derf As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ts_ShowHelpFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel_Input As System.Windows.Forms.Panel
    Friend WithEvents Label_Head_Input As System.Windows.Forms.Label
    Friend WithEvents Panel_Results As System.Windows.Forms.Panel
    Friend WithEvents Label_Head_Results As System.Windows.Forms.Label
    Friend WithEvents DataGridView_Results As System.Windows.Forms.DataGridView
    Friend WithEvents Panel_ButtonBar As System.Windows.Forms.Panel
    Friend WithEvents btn_Calc As System.Windows.Forms.Button
    Friend WithEvents btn_Accept As System.Windows.Forms.Button
    Friend WithEvents btn_Exit As System.Windows.Forms.Button
    Friend WithEvents ToolTip_Info As System.Windows.Forms.ToolTip
    Friend WithEvents Panel_Result As System.Windows.Forms.Panel
    Friend WithEvents Panel_Qges_LH As System.Windows.Forms.Panel
    Friend WithEvents Label_Qges_LH As System.Windows.Forms.Label
    Friend WithEvents ULabel_Q As System.Windows.Forms.Label
    Friend WithEvents Label_Result1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Unit_Q As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip_Unit_Q As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip_Unit_C As System.Windows.Forms.ToolTip
    Friend WithEvents ts_DecMinus As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel_Auswahl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_DS As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_Date As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_Time As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ms_Extra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ms_Tool_Derf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ts_Tool_Knickung As System.Windows.Forms.ToolStripButton
    Friend WithEvents ms_Tool_Knickung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ts_Tool_UnitConv As System.Windows.Forms.ToolStripButton
    Friend WithEvents ms_Tool_UnitConv As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label_Head_Cyl As System.Windows.Forms.Label
    Friend WithEvents Panel_Input_wirk As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_wirk_EZ As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_wirk_D As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_wirk_E As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_Input_KS As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_KS_B As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_KS_E As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_Input_KS_RQ As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_KS_Rechteck As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_KS_Hex As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_KS_Q As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_KS_R As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_Input_KolbenTyp As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_KTyp_Fl As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_KTyp_Rd As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_Cyl As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxKS_gleich As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_Input_Choice As System.Windows.Forms.Panel
    Friend WithEvents Label_Input_Choice As System.Windows.Forms.Label
    Friend WithEvents Label_InputDB_Choice As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Input_Choice As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_Input_ChoiceHerst As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Input_ChoiceType As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Input_Stck As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Input_Stck As System.Windows.Forms.TextBox
    Friend WithEvents Label_Input_Stck As System.Windows.Forms.Label
    Friend WithEvents Panel_Input_Pos As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Input_Pos As System.Windows.Forms.TextBox
    Friend WithEvents Label_Input_Pos As System.Windows.Forms.Label
    Friend WithEvents Panel_Input_Kolben As System.Windows.Forms.Panel
    Friend WithEvents Label_InputDB_Kolben As System.Windows.Forms.Label
    Friend WithEvents Label_X_Kolben As System.Windows.Forms.Label
    Friend WithEvents TextBox_Input_Kolben2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Input_Kolben As System.Windows.Forms.TextBox
    Friend WithEvents Label_Unit_Kolben As System.Windows.Forms.Label
    Friend WithEvents Label_Input_Kolben As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Input_Kolben As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_Input_Kolbenstange_Rechts As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Input_KS1_Rechts As System.Windows.Forms.TextBox
    Friend WithEvents Label_X_Kolbenstange_Rechts As System.Windows.Forms.Label
    Friend WithEvents TextBox_Input_KS2_Rechts As System.Windows.Forms.TextBox
    Friend WithEvents Label_InputDB_Kolbenstange_Rechts As System.Windows.Forms.Label
    Friend WithEvents Label_Unit_Kolbenstange_Rechts As System.Windows.Forms.Label
    Friend WithEvents Label_Input_Kolbenstange_Rechts As System.Windows.Forms.Label
    Friend WithEvents Panel_Input_Kolbenstange_Links As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Input_KS1_Links As System.Windows.Forms.TextBox
    Friend WithEvents Label_X_Kolbenstange_Links As System.Windows.Forms.Label
    Friend WithEvents TextBox_Input_KS2_Links As System.Windows.Forms.TextBox
    Friend WithEvents Label_InputDB_Kolbenstange_Links As System.Windows.Forms.Label
    Friend WithEvents Label_Unit_Kolbenstange_Links As System.Windows.Forms.Label
    Friend WithEvents Label_Input_Kolbenstange_Links As System.Windows.Forms.Label
    Friend WithEvents Panel_Input_Hub As System.Windows.Forms.Panel
    Friend WithEvents Label_Unit_Hub As System.Windows.Forms.Label
    Friend WithEvents TextBox_Input_Hub As System.Windows.Forms.TextBox
    Friend WithEvents Label_Input_Hub As System.Windows.Forms.Label
    Friend WithEvents btn_Info_Fr As System.Windows.Forms.Button
    Friend WithEvents Panel_Input_Druck As System.Windows.Forms.Panel
    Friend WithEvents Label_Unit_Druck As System.Windows.Forms.Label
    Friend WithEvents TextBox_Input_Druck As System.Windows.Forms.TextBox
    Friend WithEvents Label_Input_Druck As System.Windows.Forms.Label
    Friend WithEvents Panel_Input_Fr As System.Windows.Forms.Panel
    Friend WithEvents Label_Unit_Fr As System.Windows.Forms.Label
    Friend WithEvents TextBox_Input_Fr As System.Windows.Forms.TextBox
    Friend WithEvents Label_Input_Fr As System.Windows.Forms.Label
    Friend WithEvents Panel_Input_Remarks As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Input_Remarks As System.Windows.Forms.TextBox
    Friend WithEvents Label_Input_Remarks As System.Windows.Forms.Label
    Friend WithEvents Panel_Input_Zyklen As System.Windows.Forms.Panel
    Friend WithEvents ULabel_C As System.Windows.Forms.Label
    Friend WithEvents TextBox_Input_Zyklen As System.Windows.Forms.TextBox
    Friend WithEvents Label_Input_Zyklen As System.Windows.Forms.Label
    Friend WithEvents Panel_Input_FFeder As System.Windows.Forms.Panel
    Friend WithEvents Label_InputDB_FFeder As System.Windows.Forms.Label
    Friend WithEvents Label_Unit_FFeder As System.Windows.Forms.Label
    Friend WithEvents TextBox_Input_FFeder As System.Windows.Forms.TextBox
    Friend WithEvents Label_Input_FFeder As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Unit_C As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_Info_Anschluss As System.Windows.Forms.Panel
    Friend WithEvents Label_Info_AnschlussG As System.Windows.Forms.Label
    Friend WithEvents Label_Info_Anschluss As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents RadioButton_KTyp_Schwenk As System.Windows.Forms.RadioButton
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents PictureBox_Cyl As System.Windows.Forms.PictureBox
End Class
