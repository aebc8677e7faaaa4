''' <summary>
''' Version check, prices and catalogue updates against the stand-in of the maker's server
''' (stubs/server/start.sh), which serves a copy of stubs/server/www on a port of this machine.
''' </summary>
<TestFixture>
Public Class UpdateTests

    Private server As Process
    Private sWww As String
    Private iPort As Integer

    <OneTimeSetUp>
    Public Sub StartTheServer()
        ' The stub folder is located three levels above the test binaries.
        Dim sStubs As String = Path.GetFullPath(Path.Combine(Application.StartupPath, "..", "..", "..", "stubs", "server"))
        ' The downloads are copied to a temporary folder, because the tests rewrite version.txt
        ' and move cyl.rdb. A leftover folder from an earlier run is deleted first.
        sWww = Path.Combine(Path.GetTempPath(), "jalvera-www")
        If Directory.Exists(sWww) Then Directory.Delete(sWww, True)
        Directory.CreateDirectory(Path.Combine(sWww, "downloads"))
        For Each s As String In Directory.GetFiles(Path.Combine(sStubs, "www", "downloads"))
            File.Copy(s, Path.Combine(sWww, "downloads", Path.GetFileName(s)))
        Next
        ' Binding to port 0 makes the system choose a free port. The listener is stopped again so
        ' that the script can bind that port.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        iPort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        server = Process.Start(New ProcessStartInfo("bash", String.Format("""{0}/start.sh"" {1} ""{2}""", sStubs, iPort, sWww)) With {.UseShellExecute = False, .RedirectStandardError = True})
        ' The server counts as ready once version.txt can be downloaded with content. A
        ' WebException while it is starting just means "not yet", and the limit is 10000.
        WaitFor(Function()
                    Try
                        Using c As New Net.WebClient
                            Return c.DownloadString(ServerAt(iPort) & "downloads/version.txt").Length > 0
                        End Using
                    Catch ex As Net.WebException
                        Return False
                    End Try
                End Function, 10000)
    End Sub

    <OneTimeTearDown>
    Public Sub StopTheServer()
        server.Kill()
    End Sub

    Private Shared Function ServerAt(ByVal iServerPort As Integer) As String
        Return "http://127.0.0.1:" & iServerPort & "/"
    End Function

    ''' <summary>Starts the program with the setting "server" pointing at the port.</summary>
    Private Shared Function StartWithServer(ByVal iServerPort As Integer, Optional ByVal bAutoCheck As Boolean = False) As frm_jalvera_main
        ' A first start gives a fresh state. The server address and the auto-check flag are then
        ' written to jalvera.ini in UserData before the second start, StartProgram(False).
        StartProgram()
        sUpdateServer = ServerAt(iServerPort)
        bSetAutoUpdateCheck = bAutoCheck
        Ini_Save(Path.Combine(UserData, "jalvera.ini"))
        Return StartProgram(False)
    End Function

    Private Sub ServerVersion(ByVal sProgram As String, ByVal sDatabase As String)
        ' The file holds tab-separated key/value lines: program and database versions from the
        ' arguments, and four fixed prices that the order test expects back.
        File.WriteAllText(Path.Combine(sWww, "downloads", "version.txt"), "program" & vbTab & sProgram & vbCrLf & "database" & vbTab & sDatabase & vbCrLf &
                          "price" & vbTab & "19.90" & vbCrLf & "uprice" & vbTab & "9.90" & vbCrLf & "nn" & vbTab & "3.00" & vbCrLf & "post" & vbTab & "2.00" & vbCrLf)
    End Sub

    <Test>
    Public Sub CheckVersion_TellsANewerProgramAndOffersANewerCatalogue_OrThatAllIsCurrent()
        ' The server has program 2.1 and database 2, against the local 2.0.0 and catalogue 1. So
        ' the check reports the newer program and also opens the update dialog for the catalogue.
        ServerVersion("2.1", "2")
        Dim f = StartWithServer(iPort)
        Dim bOffered As Boolean
        AnswerMessage()
        OnNextModal(Sub(d)
                        bOffered = TypeOf d Is frm_basic_iupdate
                        CType(d, frm_basic_iupdate).btn_Cancel.PerformClick()
                    End Sub)
        f.ms_Help_CheckVersion.PerformClick()
        Assert.That(Messages(0), [Is].EqualTo("PneumaCalc - Versionsprüfung: Die neue Version 2.1 ist verfügbar." & vbCrLf & "Sie erhalten sie auf der Homepage."))
        Assert.That(bOffered)
        Assert.That(iDB_FileVersion, [Is].EqualTo(1), "Cancel keeps the catalogue")

        ' With 2.0 and 1 nothing is newer, so no update dialog appears and no handler is
        ' registered. Messages keeps the earlier entry, hence Skip(1).
        ServerVersion("2.0", "1")
        AnswerMessage()
        f.ms_Help_CheckVersion.PerformClick()
        Assert.That(Messages.Skip(1), [Is].EqualTo({"PneumaCalc - Versionsprüfung: Sie verwenden die aktuelle Version 2.0.0."}))
    End Sub

    <Test>
    Public Sub CheckVersion_WithTheServerStopped_SaysSoByHandAndStaysSilentAtTheStart()
        ' Opening and closing a listener yields a port on which nothing listens, so every request
        ' to it fails.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim iClosed As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Dim f = StartWithServer(iClosed, True)
        ' The condition is never true, so this simply waits the full 2500 to give the automatic
        ' startup check time to fail before Messages is inspected.
        WaitFor(Function() False, 2500)
        Assert.That(Messages, [Is].Empty, "the check at the start is silent")

        AnswerMessage()
        f.ms_Help_CheckVersion.PerformClick()
        Assert.That(Messages, [Is].EqualTo({"PneumaCalc - Versionsprüfung: Der Server konnte nicht erreicht werden." & vbCrLf & "Bitte prüfen Sie die Internetverbindung."}))
    End Sub

    <Test>
    Public Sub OrderAssistant_ShowsThePricesOfTheServer()
        ServerVersion("1.0", "1")
        Dim f = StartWithServer(iPort)
        sVC_Price = ""
        Dim sPrices As String = ""
        AnswerMessage()
        OnNextModal(Sub(w)
                        Dim d = CType(w, frm_jalvera_orderform)
                        sPrices = d.lbl_GP1_Price.Text & "|" & d.lbl_GP1_UPrice.Text & "|" & d.RadioButton2.Text
                        d.btn_Exit.PerformClick()
                    End Sub)
        f.ms_Help_OrderForm.PerformClick()
        ' The expected strings contain exactly the price, update price, cash-on-delivery fee and
        ' postage written by ServerVersion.
        Assert.That(sPrices, [Is].EqualTo("EUR 19.90|EUR 9.90|Die Lieferung erfolgt per Nachnahme (zuzüglich EUR 3.00 sowie zuzüglich EUR 2.00 Porto)."))
    End Sub

    ''' <summary>The types that the cylinder dialog lists.</summary>
    Private Shared Function DialogTypes(ByVal f As frm_jalvera_main) As List(Of String)
        Dim types As New List(Of String)
        OnNextModal(Sub(w)
                        Dim d = CType(w, frm_jalvera_cyledit)
                        types.AddRange(d.ComboBox_Input_Choice.Items.Cast(Of String)())
                        d.btn_Exit.PerformClick()
                    End Sub)
        ' Adding a record opens the cylinder dialog, whose type list is copied before it is closed
        ' without saving.
        f.ts_RecAdd.PerformClick()
        Return types
    End Function

    ''' <summary>
    ''' Checks the version by hand and takes the catalogue that the check offers; returns the text
    ''' that the update dialog shows at its end, or Nothing. With bFails a message box is awaited.
    ''' </summary>
    Private Shared Function UpdateOnline(ByVal f As frm_jalvera_main, Optional ByVal bFails As Boolean = False) As String
        Dim sInfo As String = Nothing
        ' The first answered message is the version-check notice shown before the update dialog.
        ' With bFails a second answer is queued for the error raised after Update.
        AnswerMessage()
        OnNextModal(Sub(w)
                        Dim d = CType(w, frm_basic_iupdate)
                        If bFails Then AnswerMessage()
                        d.btn_Update.PerformClick()
                        ' The download runs until OK is enabled, with a limit of 15000. The info
                        ' text is only taken when it is visible, so a failed update returns
                        ' Nothing.
                        WaitFor(Function() d.btn_OK.Enabled, 15000)
                        If d.txt_Info.Visible Then sInfo = d.txt_Info.Text
                        d.btn_OK.PerformClick()
                    End Sub)
        f.ms_Help_CheckVersion.PerformClick()
        Return sInfo
    End Function

    <Test>
    Public Sub OnlineUpdate_BringsTheNewTypesIntoTheCylinderDialog()
        ServerVersion("1.0", "2")
        Dim f = StartWithServer(iPort)
        ' Before the update no type starting with "Beispiel - KZN" is listed; after it, the
        ' catalogue reports version 2 with 7 types and the dialog lists them.
        Assert.That(DialogTypes(f).Any(Function(s) s.StartsWith("Beispiel - KZN")), [Is].False)
        Dim sInfo As String = UpdateOnline(f)

        Assert.That(sInfo, [Is].EqualTo("Die Zylinder-Datenbank hat jetzt die Version 2." & vbCrLf & vbCrLf & "7 Zylindertypen sind verfügbar."))
        Assert.That(DialogTypes(f).Any(Function(s) s.StartsWith("Beispiel - KZN")))
    End Sub

    <Test>
    Public Sub OnlineUpdate_ThatFailsSaysSoAndKeepsTheCatalogue()
        ServerVersion("1.0", "2")
        Dim f = StartWithServer(iPort)
        Dim sRdb As String = Path.Combine(sWww, "downloads", "cyl.rdb")
        Dim sCatalogue As String = File.ReadAllText(Path.Combine(UserData, "cyl.rdb"))
        Dim sInfo As String
        ' Renaming cyl.rdb makes the server answer 404. Finally puts the file back even if the
        ' update throws, because the other tests download it.
        File.Move(sRdb, sRdb & ".off")
        Try
            sInfo = UpdateOnline(f, True)
        Finally
            File.Move(sRdb & ".off", sRdb)
        End Try

        ' Messages(0) is the version-check notice, so the error is the second message. The
        ' catalogue must stay at 6 types and its file must be unchanged.
        Assert.That(Messages(1), Does.Contain("PneumaCalc Error").And.Contain("404"))
        Assert.That(sInfo, [Is].Null)
        Assert.That(iCylType_Count, [Is].EqualTo(6))
        Assert.That(File.ReadAllText(Path.Combine(UserData, "cyl.rdb")), [Is].EqualTo(sCatalogue))
    End Sub

    <Test>
    Public Sub UpdateFromAFile_TakesACatalogueAndRefusesAnyOtherFile()
        Dim f = StartProgram()
        ' version.txt serves as a file that is not a catalogue: it must be refused, with the type
        ' count still 6.
        AnswerFileDialog(Path.Combine(sWww, "downloads", "version.txt"))
        AnswerMessage()
        f.ms_Help_CylUpdate.PerformClick()
        Assert.That(Messages(0), Does.StartWith("PneumaCalc - Zylinder-Datenbank: Diese Datei ist keine Zylinder-Datenbank."))
        Assert.That(iCylType_Count, [Is].EqualTo(6))

        ' The real cyl.rdb is accepted; the stored file then starts with the version-2 header, and
        ' the new types appear in the dialog.
        AnswerFileDialog(Path.Combine(sWww, "downloads", "cyl.rdb"))
        AnswerMessage()
        f.ms_Help_CylUpdate.PerformClick()
        Assert.That(Messages(1), Does.Contain("Version 2.").And.Contain("7 Zylindertypen sind verfügbar."))
        Assert.That(File.ReadAllText(Path.Combine(UserData, "cyl.rdb")), Does.StartWith("PneumaCalc cylinder database" & vbTab & "2"))
        Assert.That(DialogTypes(f).Any(Function(s) s.StartsWith("Beispiel - KZN")))
    End Sub

End Class
