''' <summary>Print preview and print of the project; the printer is CUPS's PDF printer (README).</summary>
<TestFixture>
Public Class PrintTests

    ''' <summary>
    ''' Builds records from DoubleActingRecord with the strings 1 to iRecords, written to a file
    ''' named after the count so that each size gets its own file.
    ''' </summary>
    Private Shared Function Project(ByVal iRecords As Integer) As String
        Dim records As New List(Of String())
        For i As Integer = 1 To iRecords
            records.Add(DoubleActingRecord(i.ToString))
        Next
        Return WriteProject("print" & iRecords & ".jalvera", records)
    End Function

    Private Shared Function PreviewPages(ByVal iRecords As Integer) As List(Of Boolean)
        Dim f = StartProgram()
        f.JALVERA_Load(Project(iRecords))
        Return Preview(f)
    End Function

    ''' <summary>Opens the print preview and returns HasMorePages of each page it drew.</summary>
    Private Shared Function Preview(ByVal f As frm_jalvera_main) As List(Of Boolean)
        Dim more As New List(Of Boolean)
        ' Handlers run in the order they were added, so this one records HasMorePages as set by
        ' any handler attached earlier, one entry per drawn page.
        AddHandler f.PrintDocument1.PrintPage, Sub(o, e) more.Add(e.HasMorePages)
        OnNextModal(Sub(d)
                        ' The dialog is closed only after a page reported False, so every page has
                        ' been drawn by then.
                        WaitFor(Function() more.Count > 0 AndAlso Not more.Last())
                        d.Close()
                    End Sub)
        f.ms_File_PrintPreview.PerformClick()
        ' After the preview, iSeite and iPrintResultCounter must be back at their start values, so
        ' that a print from the preview begins at page 1.
        Assert.That(iSeite, [Is].EqualTo(1), "the counters start again for the print from the preview")
        Assert.That(iPrintResultCounter, [Is].EqualTo(0))
        Return more
    End Function

    <Test>
    Public Sub Preview_OfOneRecordHasOnePageAndOfFortyTwo()
        Assert.That(PreviewPages(1), [Is].EqualTo({False}))
        ' Forty records need two pages, the first reporting True. Each call starts a new program,
        ' so the lists of the two calls don't mix.
        Assert.That(PreviewPages(40), [Is].EqualTo({True, False}))
        Assert.That(iSeitenAnz, [Is].EqualTo(2))
    End Sub

    ''' <summary>
    ''' Prints with the toolbar button to the PDF printer and returns the text of each page; with
    ''' bPreviewFirst the print preview is opened and closed before; iCopies is set in the print
    ''' dialog.
    ''' </summary>
    Private Shared Function PrintedPages(ByVal iRecords As Integer, Optional ByVal bPreviewFirst As Boolean = False, Optional ByVal iCopies As Integer = 1) As String()
        Dim f = StartProgram()
        f.JALVERA_Load(Project(iRecords))
        If bPreviewFirst Then Preview(f)
        Dim sDir As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        ' The start time is set one second back, so a PDF whose timestamp is rounded down to the
        ' whole second still counts as written by this print.
        Dim tStart As Date = Now.AddSeconds(-1)
        OnNextModal(Sub(d)
                        ' The copies field is the first NumericUpDown inside a GroupBox of the
                        ' print dialog, and OK is found by its caption.
                        d.Controls.OfType(Of GroupBox)().SelectMany(Function(g) g.Controls.OfType(Of NumericUpDown)()).First().Value = iCopies
                        d.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                    End Sub)
        f.ts_Print.PerformClick()

        Dim sPdf As String = Nothing
        WaitFor(Function()
                    ' Only a PDF written since tStart counts, so an older file left in the folder
                    ' is ignored.
                    sPdf = If(Directory.Exists(sDir), Directory.GetFiles(sDir, "*.pdf").FirstOrDefault(Function(s) File.GetLastWriteTime(s) >= tStart), Nothing)
                    Return sPdf IsNot Nothing
                End Function, 30000)
        Assert.That(sPdf, [Is].Not.Null, "a PDF in " & sDir)
        ' the PDF printer writes the file while it converts the job
        Dim iSize As Long = -1
        ' The loop runs until two reads one second apart give the same length; iSize starts at -1,
        ' so at least one wait always happens.
        Do Until iSize = New FileInfo(sPdf).Length
            iSize = New FileInfo(sPdf).Length
            Threading.Thread.Sleep(1000)
        Loop
        ' The - target makes pdftotext write to standard output, and -layout keeps each table row
        ' on one line so that Rows can find it.
        Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & sPdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim sText As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        File.Delete(sPdf)
        ' pdftotext ends each page with a form feed. Trimming the last one and the line feed
        ' before splitting avoids an empty final page.
        Return sText.TrimEnd(ChrW(12), vbLf(0)).Split(ChrW(12))
    End Function

    Private Shared Function Rows(ByVal sPage As String) As String()
        ' Keeps only lines containing the type DZN-50-100, one per record row; the first word of
        ' each is the position.
        Return sPage.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) l.Contains("DZN-50-100")).Select(Function(l) l.Trim()).ToArray()
    End Function

    <Test>
    Public Sub Print_OfFortyRecordsEndsAsATwoPagePdf()
        Dim sPages() As String = PrintedPages(40)
        Assert.That(sPages.Length, [Is].EqualTo(2))
        Assert.That(sPages(0), Does.Contain("PneumaCalc - Projekt").And.Contain("Seite 1 von 2").And.Contain("Gesamter Luftverbrauch des Projekts"))
        Assert.That(sPages(0), Does.Contain("Beschreibung 1").And.Contain("Stückliste"))
        ' Thirty-eight rows fit on the first page along with the header, and the remaining two go
        ' to page 2.
        Assert.That(Rows(sPages(0)).Length, [Is].EqualTo(38))
        Assert.That(sPages(1), Does.Contain("Seite 2 von 2").And.Not.Contain("Beschreibung 1"))
        Assert.That(Rows(sPages(1)).Select(Function(l) l.Split(" "c)(0)), [Is].EqualTo({"39", "40"}))
    End Sub

    <Test>
    Public Sub Print_OfAnEmptyProjectAfterThePreviewAndOf38RecordsIsOnePage()
        ' Zero records with the preview shown first checks that the preview leaves nothing behind
        ' that changes the printed page count.
        Dim sPages() As String = PrintedPages(0, True)
        Assert.That(sPages.Length, [Is].EqualTo(1))
        Assert.That(sPages(0), Does.Contain("Projektname:").And.Contain("Seite 1 von 1"))
        Assert.That(Rows(sPages(0)), [Is].Empty)

        sPages = PrintedPages(38)
        Assert.That(sPages.Length, [Is].EqualTo(1))
        Assert.That(sPages(0), Does.Contain("Seite 1 von 1"))
    End Sub

    <Test>
    Public Sub Print_TakesTheCopiesChosenInThePrintDialog()
        Dim sPages() As String = PrintedPages(1, iCopies:=2)
        ' Two copies of a one-page project give two pages in the PDF.
        Assert.That(sPages.Length, [Is].EqualTo(2))
        Assert.That(sPages, [Is].All.Contain("Seite 1 von 1"))
    End Sub

End Class
