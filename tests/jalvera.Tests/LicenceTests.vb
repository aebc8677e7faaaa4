''' <summary>Activation, the licence file, the info and the intro dialog. No test registers successfully.</summary>
<TestFixture>
Public Class LicenceTests

    ''' <summary>
    ''' The protected On… method is looked up by the exact type of e, so KeyPressEventArgs finds
    ''' OnKeyPress and EventArgs finds OnDoubleClick. With no match, GetMethod gives Nothing and
    ''' Invoke throws.
    ''' </summary>
    Private Shared Sub Raise(ByVal c As Control, ByVal sMethod As String, ByVal e As EventArgs)
        c.GetType().GetMethod(sMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    <Test>
    Public Sub Register_RefusesNoNameAShortNumberAndAWrongKey_AndTheTrialStays()
        Dim f = StartProgram()
        Dim sKeys As String = Nothing
        Dim bLower, bUpper, bBack As Boolean
        OnNextModal(Sub(w)
                        Dim d = CType(w, frm_jalvera_register)
                        ' The cases are: no name; a 3-digit customer number; and a full entry
                        ' whose key is "ABCDE" in each of the three boxes.
                        For Each c In {({"", "", ""}), ({"Meier", "123", ""}), ({"Meier", "12345", "ABCDE"})}
                            AnswerMessage()
                            d.txt_KdName.Text = c(0)
                            d.txt_KdNr.Text = c(1)
                            d.txt_Key1.Text = c(2) : d.txt_Key2.Text = c(2) : d.txt_Key3.Text = c(2)
                            d.btn_Apply.PerformClick()
                        Next
                        ' Read after the wrong key, when the boxes should be empty.
                        sKeys = d.txt_Key1.Text & d.txt_Key2.Text & d.txt_Key3.Text
                        For Each k In {"a"c, "A"c, ChrW(8)}
                            Dim e As New KeyPressEventArgs(k)
                            Raise(d.txt_Key1, "OnKeyPress", e)
                            ' Handled set to True means the key box refuses the character.
                            If k = "a"c Then bLower = e.Handled Else If k = "A"c Then bUpper = e.Handled Else bBack = e.Handled
                        Next
                        d.btn_Exit.PerformClick()
                    End Sub)
        ' The toolbar button opens the register dialog that the queued handler answers.
        f.ts_Activate.PerformClick()

        Assert.That(Messages.Select(Function(m) m.Substring(0, m.IndexOf(":"))), [Is].All.EqualTo("PneumaCalc - Aktivierung"))
        Assert.That(Messages(0), Does.EndWith("Bitte geben Sie Ihren Namen ein."))
        Assert.That(Messages(1), Does.EndWith("Die Kundennummer muss 5 Ziffern haben."))
        Assert.That(Messages(2), Does.Contain("Der Lizenzschlüssel ist ungültig."))
        Assert.That(sKeys, [Is].Empty, "a wrong key clears the three boxes")
        Assert.That(bLower And Not bUpper And Not bBack, "the key boxes take upper-case letters, digits and Backspace")
        ' Each part must be False: not registered, still shareware and the activate button still
        ' shown.
        Assert.That(bRegSuccess Or Not bShareware Or Not f.ts_Activate.Available, [Is].False)
    End Sub

    <Test>
    Public Sub Register_DoubleClickOnTheHeaderPastesTheKey()
        Dim f = StartProgram()
        Dim sKeys() As String = Nothing
        ' The clipboard text is lower case, split by dashes and followed by extra text. Clipboard
        ' access works here because the test assembly runs in STA.
        Clipboard.SetText("abcde-FGHIJ-12345 und mehr")
        OnNextModal(Sub(w)
                        Dim d = CType(w, frm_jalvera_register)
                        Raise(d.Panel_Head, "OnDoubleClick", EventArgs.Empty)
                        sKeys = {d.txt_Key1.Text, d.txt_Key2.Text, d.txt_Key3.Text}
                        d.btn_Exit.PerformClick()
                    End Sub)
        ' The help menu opens the same register dialog.
        f.ms_Help_Activate.PerformClick()
        Assert.That(sKeys, [Is].EqualTo({"ABCDE", "FGHIJ", "12345"}))
    End Sub

    <Test>
    Public Sub LicenceFile_FirstStartWritesAnEmptyOne_AndAMadeUpKeyLeavesTheTrial()
        StartProgram()
        Dim sFile As String = Path.Combine(UserData, "rpcreg.ini")
        ' A fresh start writes the name, customer and key lines with empty values after the tab.
        Assert.That(File.ReadAllText(sFile), Does.StartWith("name" & vbTab & vbCrLf & "customer" & vbTab & vbCrLf & "key" & vbTab & vbCrLf))

        File.WriteAllText(sFile, "name" & vbTab & "Meier" & vbCrLf & "customer" & vbTab & "12345" & vbCrLf & "key" & vbTab & "QWERTZUIOPASDFG" & vbCrLf & "date" & vbTab & vbCr)
        ' False keeps the user data folder, so the start reads the file written above.
        Dim f = StartProgram(False)
        Assert.That(bShareware, [Is].True)
        Assert.That(f.ts_Activate.Available And f.ts_SharewareLabel.Available And f.ms_Help_Activate.Available)
        Assert.That(f.ts_SharewareLabel.Text, Does.Contain("Testtage"))
        Assert.That(sLicNr, [Is].Empty)
    End Sub

    <Test>
    Public Sub Info_ShowsVersionCatalogueStartsAndSharewareState()
        ' The second start keeps the user data folder, so the start count reaches 2.
        Dim f = StartProgram()
        StartProgram(False)
        Dim sTexts As New Dictionary(Of String, String)
        Dim bShare As Boolean
        OnNextModal(Sub(w)
                        Dim d = CType(w, frm_jalvera_info)
                        For Each l As Label In {d.lbl_Version, d.lbl_DB_Version, d.lbl_Starts}
                            sTexts(l.Name) = l.Text
                        Next
                        bShare = d.lbl_Shareware.Visible AndAlso Not d.lbl_Kunde.Visible
                        d.btn_OK.PerformClick()
                    End Sub)
        ' Main is used because the second start replaced the window that f refers to.
        Main.ms_Help_Info.PerformClick()
        Assert.That(sTexts("lbl_Version"), Does.StartWith("Version 2.0.0"))
        Assert.That(sTexts("lbl_DB_Version"), [Is].EqualTo("Version der Zylinder-Datenbank: 1"))
        Assert.That(sTexts("lbl_Starts"), [Is].EqualTo("Anzahl der Programmstarts: 2"))
        Assert.That(bShare)
    End Sub

    <Test>
    Public Sub Intro_ClosesOnAClickOrAfterThreeAndAHalfSeconds()
        Dim f = StartProgram()
        Dim sShare As String = ""
        OnNextModal(Sub(w)
                        sShare = CType(w, frm_jalvera_intro).lbl_Shareware.Text
                        ' A click closes the intro at once, well under the 3 s limit.
                        Raise(w, "OnClick", EventArgs.Empty)
                    End Sub)
        Dim t As Date = Now
        f.ms_Help_Intro.PerformClick()
        Assert.That(sShare, [Is].EqualTo("Unregistrierte Shareware-Version"))
        Assert.That((Now - t).TotalSeconds, [Is].LessThan(3))

        ' This handler does nothing, so the intro must close by itself after its own delay.
        OnNextModal(Sub(w) Exit Sub)
        t = Now
        f.ms_Help_Intro.PerformClick()
        Assert.That((Now - t).TotalSeconds, [Is].InRange(3.3, 6))
    End Sub

End Class
