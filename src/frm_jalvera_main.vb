<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_jalvera_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control field here is Nothing until InitializeComponent assigns it, so any setup that
    ''' touches a control must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees that the base form is disposed even if releasing the component
        ' container throws, so the window handle and the controls are never left behind.
        Try
            ' Components are released only when disposing is True, that is on an explicit Dispose
            ' call. On the finalizer path those managed objects may already have been finalized.
            ' AndAlso skips the call when no component ever needed the container and components is
            ' still Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This base call must stay last: it runs only after the container has been released,
            ' and it runs on both the explicit and the finalizer path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ts_RecAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_RecCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_RecEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_RecDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_Tool_Derf As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents picEmpty As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripStatusLabel_Count As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ms_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ms_RecAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ms_RecCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ms_RecEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ms_RecDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel_Result As System.Windows.Forms.Panel
    Friend WithEvents Panel_Qges_LH As System.Windows.Forms.Panel
    Friend WithEvents Label_JALVERA_Qges As System.Windows.Forms.Label
    Friend WithEvents ULabel_Q As System.Windows.Forms.Label
    Friend WithEvents Label_Result1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Unit_Q As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip_Unit_Q As System.Windows.Forms.ToolTip
    Friend WithEvents ms_Extra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ms_Tool_Derf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ts_Tool_Knickung As System.Windows.Forms.ToolStripButton
    Friend WithEvents ms_Tool_Knickung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ts_Tool_UnitConv As System.Windows.Forms.ToolStripButton
    Friend WithEvents ms_Tool_UnitConv As System.Windows.Forms.ToolStripMenuItem

#Region "Form Level Variables"

    ''' <summary>
    ''' The bound 9999 is the highest index, not the count, so this array holds 10000 slots, 0 to
    ''' 9999. Every slot stays Nothing until a bitmap is assigned, so any reader has to check for
    ''' Nothing first. Being Protected, derived forms can fill and read it too.
    ''' </summary>
    Protected JALVERA_AuswahlBitmap(9999) As Bitmap            'Selection form pictures
    ''' <summary>
    ''' Like the array slots, this stays Nothing until assigned, so it must be checked before it is
    ''' drawn or disposed.
    ''' </summary>
    Protected EmptyBitmap As Bitmap
#End Region
#Region "Form Events"

    Private Sub frm_jalvera_main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bStart = True

        'the user's data folder gets the program's data where it has none yet
        CopyFolder(Application.StartupPath & "\data", sAppDataFolder & "\PneumaCalc", True, False)
        Ini_Load(sAppDataFolder & "\PneumaCalc\jalvera.ini")
        Cyl_Load(sAppDataFolder & "\PneumaCalc\cyl.rdb")

        Trial_Check()
        License_Load()
        If bShareware = False Then
            If bLic_STE_Expired Then BASIC_Deactivating() Else HideActivation()
        ElseIf iDateDiff >= 1 Then
            BASIC_Activating()
        Else
            BASIC_Deactivating()
        End If

        Language_Set()
        frm_jalvera_intro.ShowDialog()

        GFX_Load()

        Fill_Combo_Unit_Q()

        If bLoadLast And FileExists(sRecent4(0)) Then
            JALVERA_Load(sRecent4(0))
        Else
            JALVERA_Load(Application.StartupPath & "\data\default.jalvera")
        End If

        ' the automatic version check stays silent but for a newer catalogue
        If bSetAutoUpdateCheck Then
            bUpdateCheck_manuell = False
            bUpdateCheck_ShowMessage = False
            UpdateCheck()
        End If

        bStart = False
    End Sub

    ''' <summary>
    ''' Fills the pictures of the grid's image column: gfx\wicyl_XXXX.bmp under its key XXXX, the
    ''' empty picture of picEmpty under every other key.
    ''' </summary>
    Private Sub GFX_Load()
        EmptyBitmap = CType(picEmpty.ErrorImage, Bitmap)
        For i As Integer = 0 To 9999
            JALVERA_AuswahlBitmap(i) = EmptyBitmap
        Next i
        For Each sFile As String In IO.Directory.GetFiles(IO.Path.Combine(Application.StartupPath, "gfx"), "wicyl_*.bmp")
            JALVERA_AuswahlBitmap(CInt(Val(Mid(IO.Path.GetFileNameWithoutExtension(sFile), 7, 4)))) = New Bitmap(sFile)
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ToolStripStatusLabel_Date.Text = Now.ToShortDateString()
        ToolStripStatusLabel_Time.Text = Now.ToLongTimeString()
    End Sub

#End Region

#Region "Status bar and toolbar"

    Public Sub SB_Manager()
        ' Same rule as the cylinder dialog: up to 6 decimals as a number, from 7 on the text entry 6.
        If iDec < 7 Then
            ToolStripStatusLabel_DS.Text = sLX_Main_Header_Label_Buttons(5) & iDec.ToString
        Else
            ToolStripStatusLabel_DS.Text = sLX_Main_Header_Label_Buttons(5) & sLX_Main_Header_Label_Buttons(6)
        End If

        ToolStripStatusLabel_Auswahl.Text = sLX_Main_Header_Label_Buttons(2) & iDB_Index.ToString & " / " & iDB_Count.ToString
        ToolStripStatusLabel_Count.Text = sLX_Main_Header_Label_Buttons(3) & iDB_Count.ToString
    End Sub

    Public Sub TB_Manager()
        Select Case iDec
            Case 0
                ts_DecMinus.Enabled = False
            Case 1, 2, 3, 4, 5, 6
                ts_DecMinus.Enabled = True
                ts_DecPlus.Enabled = True
            Case 7
                ts_DecPlus.Enabled = False
        End Select

        ' An expired program keeps what BASIC_Deactivating switched off.
        If bExpired Then Exit Sub

        ts_SaveFile.Enabled = bProjectChanged
        ms_SaveFile.Enabled = bProjectChanged
        ts_RecAdd.Enabled = (iDB_Count < iDB_CountMax)
        ms_RecAdd.Enabled = ts_RecAdd.Enabled
        ts_RecCopy.Enabled = (iDB_Count > 0 And iDB_Count < iDB_CountMax)
        ms_RecCopy.Enabled = ts_RecCopy.Enabled
        ts_RecEdit.Enabled = (iDB_Count > 0)
        ms_RecEdit.Enabled = ts_RecEdit.Enabled
        ts_RecDel.Enabled = (iDB_Count > 0)
        ms_RecDel.Enabled = ts_RecDel.Enabled
    End Sub

#End Region
#Region "Print"

    ''' <summary>
    ''' Draws one page of the report that JALVERA_Copy puts on the clipboard: title, description and
    ''' total on the first page, then the parts list with the same columns, iResultsPerPage records
    ''' a page, and "page n of m" at the foot of each page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim r As Rectangle = e.MarginBounds
        Dim y As Single = r.Top
        Dim i As Integer

        ' Draws in hundredths of an inch, the unit of MarginBounds; line heights are taken at 100
        ' dpi. Mono's printer graphics counts in points and has no clip bounds: it is scaled.
        If e.Graphics.VisibleClipBounds.IsEmpty Then e.Graphics.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)

        Using fTitle As New Font("Arial", 14, FontStyle.Bold), fText As New Font("Arial", 9), fBold As New Font("Arial", 9, FontStyle.Bold), fTable As New Font("Arial", 7)
            Dim h As Single = fText.GetHeight(100)

            If iSeite = 1 Then
                e.Graphics.DrawString(sLX_PrintProject(1), fTitle, Brushes.Black, r.Left, y)
                y += fTitle.GetHeight(100) + h
                e.Graphics.DrawString(sLX_PDescr(1), fBold, Brushes.Black, r.Left, y)
                y += h
                For i = 0 To 5
                    e.Graphics.DrawString(sLX_PDescr(i + 2), fText, Brushes.Black, r.Left, y)
                    e.Graphics.DrawString(Trim(Replace(sPDescr(i), vbLf, " ")), fText, Brushes.Black, r.Left + r.Width \ 4, y)
                    y += h
                Next i
                y += h
                e.Graphics.DrawString(sLX_PrintProject(7), fBold, Brushes.Black, r.Left, y)
                y += h
                e.Graphics.DrawString(Trim(Label_Result1.Text) & "  " & Label_JALVERA_Qges.Text & " " & Trim(ULabel_Q.Text), fText, Brushes.Black, r.Left, y)
                y += 2 * h
                e.Graphics.DrawString(sLX_PrintProject(8), fBold, Brushes.Black, r.Left, y)
                y += h
            End If

            y = Print_TableLine(e.Graphics, fTable, r, y, PrintColumns.Select(Function(c) DataGridView_JALVERA.Columns(c).HeaderText))
            For i = 1 To iResultsPerPage
                If iPrintResultCounter >= iDB_Count Then Exit For
                y = Print_TableLine(e.Graphics, fTable, r, y, PrintColumns.Select(Function(c) DataGridView_JALVERA.Rows(iPrintResultCounter).Cells(c).Value.ToString))
                iPrintResultCounter += 1
            Next i

            e.Graphics.DrawString(sLX_PrintProject(4) & Today.ToShortDateString, fTable, Brushes.Black, r.Left, r.Bottom - h)
            e.Graphics.DrawString(sLX_PrintProject(2) & iSeite.ToString & sLX_PrintProject(3) & iSeitenAnz.ToString, fText, Brushes.Black, r.Right - r.Width \ 4, r.Bottom - h)
        End Using

        e.HasMorePages = (iPrintResultCounter < iDB_Count)
        If e.HasMorePages Then
            iSeite += 1
        Else
            ' The preview runs the document again when it prints, so it starts at page 1 once more.
            iSeite = 1
            iPrintResultCounter = 0
        End If
    End Sub

    ''' <summary>The grid columns that the report shows, the same as JALVERA_Copy takes.</summary>
    Private ReadOnly PrintColumns() As Integer = {1, 2, 11, 12, 15, 16, 17, 18, 19, 20, 21, 22}
    Private ReadOnly PrintColumnWidths() As Integer = {4, 4, 8, 10, 5, 5, 5, 8, 8, 8, 8, 10}

    Private Function Print_TableLine(ByVal g As Graphics, ByVal f As Font, ByVal r As Rectangle, ByVal y As Single, ByVal sTexts As IEnumerable(Of String)) As Single
        Dim x As Single = r.Left
        Dim j As Integer = 0
        Dim iSum As Integer = PrintColumnWidths.Sum()
        For Each s As String In sTexts
            Dim w As Single = r.Width * PrintColumnWidths(j) / iSum
            ' A text that is wider than its column is cut (a layout rectangle clips the rest of
            ' the page away in Mono's printing).
            Do While s.Length > 1 AndAlso g.MeasureString(s, f).Width > w - 2
                s = s.Substring(0, s.Length - 1)
            Loop
            g.DrawString(s, f, Brushes.Black, x, y)
            x += w
            j += 1
        Next
        Return y + f.GetHeight(100) + 2
    End Function

#End Region
End Class
