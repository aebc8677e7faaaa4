''' <summary>New, description, open, save, save as, recent files and copy of .jalvera projects.</summary>
<TestFixture>
Public Class ProjectFileTests

    ''' <summary>
    ''' Returns a path in the temp folder after deleting any file left there, so a test can check
    ''' whether the program created it.
    ''' </summary>
    Private Shared Function TempFile(ByVal sName As String) As String
        Dim s As String = Path.Combine(Path.GetTempPath(), sName)
        File.Delete(s)
        Return s
    End Function

    ''' <summary>
    ''' The three records get 10, 20 and 30, the values later seen in column C1 and in the first
    ''' column of the copied report.
    ''' </summary>
    Private Shared Function ThreeRecords(ByVal sName As String) As String
        Return WriteProject(sName, {DoubleActingRecord("10"), DoubleActingRecord("20"), DoubleActingRecord("30")})
    End Function

    <Test>
    Public Sub NewProject_AsksTheDescriptionAndSavesUnderNameAndDate()
        Dim f = StartProgram()
        OnNextModal(Sub(d)
                        ' txt_PDescr0 starts the suggested file name, and txt_PDescr5 gets two
                        ' lines to test the round trip of a multi-line field.
                        FindControl(Of TextBox)(d, "txt_PDescr0").Text = "Anlage"
                        FindControl(Of TextBox)(d, "txt_PDescr5").Text = "Zeile 1" & vbCrLf & "Zeile 2"
                        FindControl(Of Button)(d, "btn_Apply").PerformClick()
                    End Sub)
        ' the suggested name is accepted as it is, in the folder where the dialog starts
        Dim sHome As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        ' Earlier runs on the same day may have left a file with today's name; removing them keeps
        ' the save from meeting an existing file.
        For Each s As String In Directory.GetFiles(sHome, "Anlage_*.jalvera")
            File.Delete(s)
        Next
        AnswerFileDialog("")
        f.ms_NewProject.PerformClick()

        ' The date part is two digits, two digits and four digits joined by underscores, with no
        ' folder in front.
        Assert.That(Suggested(0), Does.Match("^Anlage_\d\d_\d\d_\d{4}\.jalvera$"), "a plain file name with the date")
        Dim sFile As String = Path.Combine(sHome, Suggested(0))
        Dim sText As String = File.ReadAllText(sFile)
        Assert.That(sText, Does.StartWith("jalvera project file" & vbTab & "V2"))
        ' Description field 0 is stored under the key pd_1, followed by a tab and the text.
        Assert.That(sText, Does.Contain("pd_1:" & vbTab & "Anlage"))
        Assert.That(f.Text, [Is].EqualTo("PneumaCalc - " & Path.GetFileName(sFile)))
        Assert.That(sRecent4(0), [Is].EqualTo(sFile))

        f.JALVERA_Load(sFile)
        ' The CrLf typed into the field comes back as a single Lf.
        Assert.That(sPDescr(5), [Is].EqualTo("Zeile 1" & vbLf & "Zeile 2"), "a description of several lines loads back")
    End Sub

    <Test>
    Public Sub Description_OkTakesTheFieldsAndCancelLeavesThem()
        Dim f = StartProgram()
        f.JALVERA_Load(ThreeRecords("descr.jalvera"))
        ' Right after loading nothing has changed, so saving is disabled.
        Assert.That(f.ts_SaveFile.Enabled, [Is].False)

        OnNextModal(Sub(d)
                        FindControl(Of TextBox)(d, "txt_PDescr2").Text = "Kunde X"
                        FindControl(Of Button)(d, "btn_Exit").PerformClick()
                    End Sub)
        f.ms_ProjectDescription.PerformClick()
        ' sPDescr(2) still holds the value from the file, and the project stays unchanged after
        ' Cancel.
        Assert.That(sPDescr(2), [Is].EqualTo("Beschreibung 3"))
        Assert.That(bProjectChanged, [Is].False)

        Dim sLabel As String = ""
        OnNextModal(Sub(d)
                        sLabel = FindControl(Of Label)(d, "lbl_PDescr2").Text
                        FindControl(Of TextBox)(d, "txt_PDescr2").Text = "Kunde X"
                        FindControl(Of Button)(d, "btn_Apply").PerformClick()
                    End Sub)
        f.ms_ProjectDescription.PerformClick()
        ' The third field's label reads Kunde:, and Apply stores the text, marks the project
        ' changed and enables saving.
        Assert.That(sLabel, [Is].EqualTo("Kunde:"))
        Assert.That(sPDescr(2), [Is].EqualTo("Kunde X"))
        Assert.That(bProjectChanged And f.ts_SaveFile.Enabled)
    End Sub

    <Test>
    Public Sub Open_ShowsAllRecordsTheTotalAndTheFileName()
        Dim f = StartProgram()
        Dim sFile As String = ThreeRecords("drei.jalvera")
        AnswerFileDialog(sFile)
        f.ts_OpenFile.PerformClick()

        Assert.That(f.DataGridView_JALVERA.Rows.Count, [Is].EqualTo(3))
        Assert.That(f.DataGridView_JALVERA.Rows(2).Cells("C1").Value, [Is].EqualTo("30"))
        ' The total of three equal records is three times the one-record total, at the default 2
        ' decimals.
        Assert.That(f.Label_JALVERA_Qges.Text, [Is].EqualTo(Math.Round(3 * 50.5796418D, 2).ToString))
        Assert.That(f.Text, [Is].EqualTo("PneumaCalc - drei.jalvera"))
        Assert.That(f.ToolStripStatusLabel_Count.Text, Does.EndWith("3"))
    End Sub

    <Test>
    Public Sub Open_AFileWithoutV2HeaderGivesMessage114AndChangesNothing()
        Dim f = StartProgram()
        Dim sProject As String = ThreeRecords("gut.jalvera")
        f.JALVERA_Load(sProject)
        Dim sOther As String = TempFile("fremd.jalvera")
        ' Only the V1 header differs from a valid file, and the open must be refused before
        ' anything of the loaded project is replaced.
        File.WriteAllText(sOther, "jalvera project file" & vbTab & "V1" & vbCrLf & "pd_1:" & vbTab & "alt" & vbCrLf)

        AnswerFileDialog(sOther)
        AnswerMessage()
        f.ms_OpenFile.PerformClick()

        ' After the refusal, the record count, the full file name and the title all stay those of
        ' gut.jalvera.
        Assert.That(Messages(0), Does.StartWith("PneumaCalc - Projektdatei"))
        Assert.That(iDB_Count, [Is].EqualTo(3))
        Assert.That(sJALVERA_FileNameFull, [Is].EqualTo(sProject))
        Assert.That(f.Text, [Is].EqualTo("PneumaCalc - gut.jalvera"))
    End Sub

    ''' <summary>Ctrl+S, as the menu's shortcut key.</summary>
    Private Shared Sub CtrlS(ByVal f As frm_jalvera_main)
        ' A message for the form's handle with Keys.S is passed, together with the Control
        ' modifier, to the protected ProcessCmdKey, the path a menu shortcut takes.
        Dim msg As Message = Message.Create(f.Handle, &H100, CType(Keys.S, IntPtr), IntPtr.Zero)
        f.GetType().GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(f, New Object() {msg, Keys.Control Or Keys.S})
    End Sub

    <Test>
    Public Sub Save_WritesBackToTheOpenFileAndSaveAsToANewOne()
        Dim f = StartProgram()
        Dim sFile As String = ThreeRecords("speichern.jalvera")
        f.JALVERA_Load(sFile)
        ' Deleting the marked record, which after loading is the first, leaves 20 and 30 and marks
        ' the project changed.
        f.ts_RecDel.PerformClick()
        Assert.That(f.ts_SaveFile.Enabled)

        CtrlS(f)
        Assert.That(bProjectChanged, [Is].False)
        ' Ctrl+S writes back to speichern.jalvera without a file dialog, now with two records.
        Assert.That(File.ReadAllText(sFile), Does.Contain("jalvera_count:" & vbTab & "2"))

        Dim sCopy As String = TempFile("kopie.jalvera")
        AnswerFileDialog(sCopy)
        f.ms_FileSaveAs.PerformClick()
        Assert.That(f.Text, [Is].EqualTo("PneumaCalc - kopie.jalvera"))

        ' A fresh program is started and its form taken from Main, so loading the copy there
        ' proves that Save As wrote the whole project.
        StartProgram()
        f = Main
        f.JALVERA_Load(sCopy)
        Assert.That(f.DataGridView_JALVERA.Rows.Count, [Is].EqualTo(2))
        Assert.That(f.DataGridView_JALVERA.Rows(1).Cells("C1").Value, [Is].EqualTo("30"))
        ' The record with 30 is now second, and its position in C0 is 2, not 3.
        Assert.That(f.DataGridView_JALVERA.Rows(1).Cells("C0").Value.ToString.Trim, [Is].EqualTo("2"), "records are renumbered")
        Assert.That(sPDescr(0), [Is].EqualTo("Beschreibung 1"))

        ' a file that can't be written (a folder stands under its name) is told, and the project
        ' stays unsaved
        f.ts_RecDel.PerformClick()
        File.Delete(sCopy)
        Directory.CreateDirectory(sCopy)
        Try
            AnswerMessage()
            CtrlS(f)
        Finally
            ' The folder is removed in Finally, so a failing save cannot leave it behind for later
            ' runs.
            Directory.Delete(sCopy)
        End Try
        ' The only message holds the full path framed by two spaces on each side.
        Assert.That(Messages, [Is].EqualTo({"PneumaCalc - I/O-Fehler: Die Datei  " & sCopy & "  konnte nicht geöffnet werden!"}))
        Assert.That(bProjectChanged)
    End Sub

    <Test>
    Public Sub Save_OnANewProjectAsksForANameFirst()
        Dim f = StartProgram()
        Dim sFile As String = TempFile("erst.jalvera")
        ' The first description dialog is applied unchanged and the file dialog gets Nothing;
        ' sFile is handed only to the later save.
        OnNextModal(Sub(d) FindControl(Of Button)(d, "btn_Apply").PerformClick())
        AnswerFileDialog(Nothing)
        f.ts_NewProject.PerformClick()
        OnNextModal(Sub(d)
                        FindControl(Of TextBox)(d, "txt_PDescr0").Text = "Später"
                        FindControl(Of Button)(d, "btn_Apply").PerformClick()
                    End Sub)
        f.ms_ProjectDescription.PerformClick()
        ' Changing the description of the unnamed project must not write sFile.
        Assert.That(File.Exists(sFile), [Is].False)

        AnswerFileDialog(sFile)
        f.ms_SaveFile.PerformClick()
        ' AllAnswered confirms that the queued file dialog answer was used, so Save did ask for a
        ' name.
        Assert.That(AllAnswered)
        Assert.That(File.ReadAllText(sFile), Does.Contain("pd_1:" & vbTab & "Später"))
    End Sub

    <Test>
    Public Sub Recent_ListsTheFourNewestFirstAndSurvivesARestart()
        Dim f = StartProgram()
        Dim s(4) As String
        For i As Integer = 0 To 4
            s(i) = ThreeRecords("r" & i & ".jalvera")
        Next
        ' A single child run opens r0 to r4 and then r2 again, and its exit writes the recent
        ' list.
        MainWindowTests.RunExitChild("open=" & String.Join("|", s(0), s(1), s(2), s(3), s(4), s(2)))

        f = StartProgram(False)
        ' Newest first: r2 moves to the top without a duplicate, followed by r4, r3 and r1, while
        ' r0 falls off the four entries.
        Assert.That(f.ms_Recent0.Text, [Is].EqualTo("1: " & s(2)))
        Assert.That(f.ms_Recent1.Text, [Is].EqualTo("2: " & s(4)))
        Assert.That(f.ms_Recent2.Text, [Is].EqualTo("3: " & s(3)))
        Assert.That(f.ms_Recent3.Text, [Is].EqualTo("4: " & s(1)))

        ' Opening r3 through the third entry loads it and moves it to the top.
        f.ms_Recent2.PerformClick()
        Assert.That(f.Text, [Is].EqualTo("PneumaCalc - r3.jalvera"))
        Assert.That(f.ms_Recent0.Text, [Is].EqualTo("1: " & s(3)))
    End Sub

    <Test>
    Public Sub Copy_PutsTheReportOnTheClipboard()
        Dim f = StartProgram()
        f.JALVERA_Load(ThreeRecords("copy.jalvera"))
        AnswerMessage()
        f.ms_File_Copy.PerformClick()

        ' The report is tab-separated, one line per vbNewLine.
        Dim sLines() As String = Clipboard.GetText().Split({vbNewLine}, StringSplitOptions.None)
        Assert.That(sLines(0), [Is].EqualTo("PneumaCalc - Projekt"))
        Assert.That(sLines, Has.Member("Projektname:" & vbTab & "Beschreibung 1"))
        Assert.That(sLines, Has.Member("Gesamter Luftverbrauch:" & vbTab & Math.Round(3 * 50.5796418D, 2).ToString & vbTab & "l/min"))
        ' Rows are found relative to the Stückliste heading: the column header follows it, then
        ' one row per record. So iHead+4 is the third record, and iHead+5 is the empty line that
        ' ends the list.
        Dim iHead As Integer = Array.IndexOf(sLines, "Stückliste")
        Assert.That(sLines(iHead + 1), Does.StartWith("Pos." & vbTab & "Stück" & vbTab & "Hersteller" & vbTab & "Typ"))
        Assert.That(sLines(iHead + 4), Does.StartWith("30" & vbTab & "2" & vbTab & "Muster" & vbTab & "DZN-50-100"))
        Assert.That(sLines(iHead + 5), [Is].Empty)
    End Sub

    <Test>
    Public Sub Exit_WithUnsavedChangesSavesOnYes()
        StartProgram()
        Dim sFile As String = ThreeRecords("exit.jalvera")
        ' del=1 makes the child delete the marked record before exiting, so the save prompt
        ' appears. Yes writes two records, while No leaves the file with three.
        MainWindowTests.RunExitChild("open=" & sFile, "del=1", "answer=Yes")
        Assert.That(File.ReadAllText(sFile), Does.Contain("jalvera_count:" & vbTab & "2"))

        ' The file is written again with three records before the No case.
        sFile = ThreeRecords("exit.jalvera")
        MainWindowTests.RunExitChild("open=" & sFile, "del=1", "answer=No")
        Assert.That(File.ReadAllText(sFile), Does.Contain("jalvera_count:" & vbTab & "3"))
    End Sub

End Class
