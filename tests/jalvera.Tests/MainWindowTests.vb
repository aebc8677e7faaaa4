''' <summary>The start, the settings, the decimals and the Q unit, and the exit of the main window.</summary>
<TestFixture>
Public Class MainWindowTests

    <Test>
    Public Sub Start_OpensGermanWindowWithTrialAndDefaultProject()
        Dim f = StartProgram()

        Assert.That(f.ms_File.Text, [Is].EqualTo("Datei"))
        Assert.That(f.ts_SharewareLabel.Text, Does.Contain("30"))
        Assert.That(f.Text, [Is].EqualTo("PneumaCalc - "))
        Assert.That(iDB_Count, [Is].EqualTo(0))
        Assert.That(f.ComboBox_Unit_Q.Items.Count, [Is].EqualTo(iUnit_Q_Count))
        Assert.That(f.ULabel_Q.Text, [Is].EqualTo("l/min"))
        Assert.That(File.Exists(Path.Combine(UserData, "cyl.rdb")), "data copied to the user's folder")
        Assert.That(iCylType_Count, [Is].GreaterThan(0))
        Assert.That(f.ts_RecAdd.Enabled, "records can be added inside the trial")
    End Sub

    <Test>
    Public Sub Trial_CountsStartsAndEndsAfter30DaysOrWhenTheClockGoesBack()
        ' StartProgram() followed by StartProgram(False) must leave lRuns at 2, so the second
        ' start adds to the run count kept from the first.
        StartProgram()
        Dim f = StartProgram(False)
        Assert.That(lRuns, [Is].EqualTo(2))
        Assert.That(bExpired, [Is].False)

        ' jalvera.run holds tab-separated first and last dates as yyyyMMdd, plus the run count.
        ' Each case below rewrites it and starts again.
        Dim sRun As String = Path.Combine(UserData, "jalvera.run")
        ' With the first start 30 days back, the trial is over: ms_File is disabled and
        ' iDB_CountMax drops to 3.
        File.WriteAllText(sRun, "first" & vbTab & Today.AddDays(-30).ToString("yyyyMMdd") & vbCrLf &
                          "last" & vbTab & Today.ToString("yyyyMMdd") & vbCrLf & "runs" & vbTab & "5")
        f = StartProgram(False)
        Assert.That(bExpired, [Is].True)
        Assert.That(f.ms_File.Enabled, [Is].False)
        Assert.That(iDB_CountMax, [Is].EqualTo(3))

        ' The last start lies 3 days in the future, as if the clock had been set back. This ends
        ' the trial although the first start was only 2 days ago.
        File.WriteAllText(sRun, "first" & vbTab & Today.AddDays(-2).ToString("yyyyMMdd") & vbCrLf &
                          "last" & vbTab & Today.AddDays(3).ToString("yyyyMMdd") & vbCrLf & "runs" & vbTab & "5")
        StartProgram(False)
        Assert.That(iDateDiff, [Is].EqualTo(0), "a clock set back ends the trial")
        Assert.That(bExpired, [Is].True)

        ' With the first start 29 days back, iDateDiff is 1, the last day, and the status label
        ' names it.
        File.WriteAllText(sRun, "first" & vbTab & Today.AddDays(-29).ToString("yyyyMMdd") & vbCrLf &
                          "last" & vbTab & Today.ToString("yyyyMMdd") & vbCrLf & "runs" & vbTab & "5")
        f = StartProgram(False)
        Assert.That(iDateDiff, [Is].EqualTo(1))
        Assert.That(f.ts_SharewareLabel.Text, Does.Contain("letzter Testtag"))
    End Sub

    <Test>
    Public Sub Settings_ApplySwitchesLanguageAndFlagsAndTheNextStartUsesThem()
        Dim f = StartProgram()
        ' The handler is set before ms_Settings_Settings is clicked. Apply writes the three keys
        ' into jalvera.ini as key, tab, value.
        OnNextModal(Sub(d)
                        FindControl(Of ComboBox)(d, "ComboBox_Language").SelectedItem = "english"
                        FindControl(Of CheckBox)(d, "CheckBox_VCheck").Checked = True
                        FindControl(Of CheckBox)(d, "CheckBox_LoadLast").Checked = True
                        FindControl(Of Button)(d, "btn_Apply").PerformClick()
                    End Sub)
        f.ms_Settings_Settings.PerformClick()

        Assert.That(f.ms_File.Text, [Is].EqualTo("File"))
        Dim sIni As String = File.ReadAllText(Path.Combine(UserData, "jalvera.ini"))
        Assert.That(sIni, Does.Contain("language" & vbTab & "eng"))
        Assert.That(sIni, Does.Contain("versioncheck" & vbTab & "True"))
        Assert.That(sIni, Does.Contain("loadlast" & vbTab & "True"))

        ' A new start reads the ini again, so English and both flags come back without the dialog.
        f = StartProgram(False)
        Assert.That(f.ms_File.Text, [Is].EqualTo("File"))
        Assert.That(bLoadLast And bSetAutoUpdateCheck)

        ' back to German: Cancel keeps the language that was set
        OnNextModal(Sub(d)
                        FindControl(Of ComboBox)(d, "ComboBox_Language").SelectedItem = "deutsch"
                        FindControl(Of Button)(d, "btn_Exit").PerformClick()
                    End Sub)
        f.ms_Settings_Settings.PerformClick()
        Assert.That(sLanguage, [Is].EqualTo("eng"))
        ' sLX_Main_MenuBar(1) holds the caption that ms_File showed as File after Apply, and it
        ' stays English after Cancel.
        Assert.That(sLX_Main_MenuBar(1), [Is].EqualTo("File"))
    End Sub

    <Test>
    Public Sub Decimals_AndQUnit_ChangeGridAndTotal()
        Dim f = StartProgram()
        ' With one record loaded, the total starts at 2 decimals, as the rounding in the assertion
        ' shows.
        f.JALVERA_Load(WriteProject("two.jalvera", {DoubleActingRecord("1")}))
        Assert.That(f.Label_JALVERA_Qges.Text, [Is].EqualTo(Math.Round(50.5796418D, 2).ToString))

        ' Each DecPlus adds one decimal, here from 2 to 3, and both the grid cell C21 and the
        ' status label follow it.
        f.ts_DecPlus.PerformClick()
        Assert.That(iDec, [Is].EqualTo(3))
        Assert.That(f.Label_JALVERA_Qges.Text, [Is].EqualTo(Math.Round(50.5796418D, 3).ToString))
        Assert.That(f.DataGridView_JALVERA.Rows(0).Cells("C21").Value, [Is].EqualTo(Math.Round(50.5796418, 3).ToString))
        Assert.That(f.ToolStripStatusLabel_DS.Text, Does.EndWith("3"))

        ' Three DecMinus clicks step from 3 to 2, 1 and 0; at 0 the button is disabled, so the
        ' count cannot go below zero.
        For i As Integer = 1 To 3
            f.ts_DecMinus.PerformClick()
        Next
        Assert.That(iDec, [Is].EqualTo(0))
        Assert.That(f.ts_DecMinus.Enabled, [Is].False)

        ' Index 1 switches the unit to l/h and the total is recomputed: 50579641.8 × 0.00006 =
        ' 3034.778508, which shows as 3035 at 0 decimals.
        f.ComboBox_Unit_Q.SelectedIndex = 1
        Assert.That(f.ULabel_Q.Text, [Is].EqualTo("l/h"))
        Assert.That(f.DataGridView_JALVERA.Columns("C21").HeaderText, Does.Contain("l/h"))
        Assert.That(f.Label_JALVERA_Qges.Text, [Is].EqualTo(Math.Round(50579641.8 * 0.00006, 0).ToString))
    End Sub

    <TestCase("ms_File_Exit")>
    <TestCase("ts_Exit")>
    Public Sub Exit_WritesTheIniFile(ByVal sItem As String)
        StartProgram()
        Dim sIni As String = Path.Combine(UserData, "jalvera.ini")
        ' No ini exists before the exit, so the file the child leaves behind proves that the exit
        ' wrote it.
        Assert.That(File.Exists(sIni), [Is].False)

        ' ExitChild raises the decimals from 2 to 3 before exiting, which is why the ini holds a
        ' decimals value of 3.
        RunExitChild("item=" & sItem)

        Assert.That(File.ReadAllText(sIni), Does.Contain("decimals" & vbTab & "3"))
    End Sub

    ''' <summary>
    ''' Exit ends the process, so each exit runs ExitChild in a runner of its own; the test then
    ''' reads what it left behind.
    ''' </summary>
    Friend Shared Sub RunExitChild(ParamArray params() As String)
        Dim sBin As String = Application.StartupPath
        ' Only the ExitChild test runs, in-process, with no result file or header, from the same
        ' output folder as this assembly.
        Dim sArgs As String = String.Format("""{0}/nunit3-console.exe"" ""{0}/jalvera.Tests.dll"" --inprocess --noresult --noheader --where ""name == ExitChild""", sBin)
        For Each s As String In params
            ' Each key=value param becomes a --testparam, which ExitChild reads through
            ' TestContext.Parameters.
            sArgs &= " ""--testparam:" & s & """"
        Next
        Dim p As Process = Process.Start(New ProcessStartInfo("mono", sArgs) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Reading the output to its end before WaitForExit keeps the child from blocking on a full
        ' output pipe.
        p.StandardOutput.ReadToEnd()
        p.WaitForExit()
    End Sub

    ''' <summary>
    ''' Opens the files given in "open" (separated by |), deletes the marked record when "del" is
    ''' given, raises the decimals and exits with the item "item", answering the save prompt with
    ''' "answer".
    ''' </summary>
    <Test, Explicit("run by RunExitChild")>
    Public Sub ExitChild()
        Dim f = StartProgram(False)
        ' An empty open gives no files. Each file gets its own dialog answer and open click, so
        ' the recent list sees the files in the given order.
        For Each sFile As String In TestContext.Parameters.Get("open", "").Split({"|"c}, StringSplitOptions.RemoveEmptyEntries)
            AnswerFileDialog(sFile)
            f.ms_OpenFile.PerformClick()
        Next
        If TestContext.Parameters.Exists("del") Then f.ts_RecDel.PerformClick()
        f.ts_DecPlus.PerformClick()
        ' Any value other than Yes answers No to the save prompt.
        AnswerMessage(If(TestContext.Parameters.Get("answer", "No") = "Yes", DialogResult.Yes, DialogResult.No))
        ' A WithEvents control is kept in a private field whose name has a leading underscore, so
        ' the menu or toolbar item is found by reflection from the name passed as item.
        Dim item As Object = f.GetType().GetField("_" & TestContext.Parameters.Get("item", "ms_File_Exit"),
            Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
        ' PerformClick is called late-bound on whatever item type the field holds.
        CallByName(item, "PerformClick", CallType.Method)
        ' This line is reached only if the exit click returns, which makes the child run fail.
        Assert.Fail("the program did not end")
    End Sub

End Class
