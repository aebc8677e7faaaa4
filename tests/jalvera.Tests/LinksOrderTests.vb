''' <summary>Help documents, links and the order assistant; the desktop's opener is stubs/xdg-open.</summary>
<TestFixture>
Public Class LinksOrderTests

    Private sLog As String

    <SetUp>
    Public Sub LogOfTheOpener()
        sLog = Path.Combine(Path.GetTempPath(), "xdg-open-test.log")
        ' Deleting the log first lets Opened count only this test's targets, and File.Delete does
        ' not throw when the file is absent; the environment variable tells the opener where to
        ' write each target it opens.
        File.Delete(sLog)
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", sLog)
    End Sub

    ''' <summary>
    ''' Waits for the opener to log its iCount-th target and returns them. Each target is opened by a
    ''' process of its own, so the lines come in any order.
    ''' </summary>
    Private Function Opened(ByVal iCount As Integer) As String()
        ' The log is read again on every poll, so the wait ends once at least iCount lines exist;
        ' any lines beyond iCount are returned as well.
        WaitFor(Function() File.Exists(sLog) AndAlso File.ReadAllLines(sLog).Length >= iCount)
        ' If the log never appeared, an empty array comes back, so the caller's assertion fails on
        ' it rather than File.ReadAllLines throwing.
        Return If(File.Exists(sLog), File.ReadAllLines(sLog), {})
    End Function

    <Test>
    Public Sub ManualAndLicence_OpenInGermanAndInEnglish()
        Dim f = StartProgram()
        f.ms_Help_ShowHelpfile.PerformClick()
        f.ms_Help_License.PerformClick()
        ' The handler is set up before the click that opens the settings dialog; Apply with
        ' english makes the two later clicks open the _eng documents, while the first two opened
        ' the _ger ones.
        OnNextModal(Sub(d)
                        FindControl(Of ComboBox)(d, "ComboBox_Language").SelectedItem = "english"
                        FindControl(Of Button)(d, "btn_Apply").PerformClick()
                    End Sub)
        f.ms_Settings_Settings.PerformClick()
        f.ts_ShowHelpFile.PerformClick()
        f.ms_Help_License.PerformClick()

        Dim sDocs As String = Path.Combine(Application.StartupPath, "docs")
        ' EquivalentTo ignores order, because the four openers may finish and log in any order.
        Assert.That(Opened(4), [Is].EquivalentTo({sDocs & "/manual_ger.html", sDocs & "/license_ger.txt", sDocs & "/manual_eng.html", sDocs & "/license_eng.txt"}))
        ' This checks the content of the English manual itself, not only that its path was handed
        ' to the opener.
        Assert.That(File.ReadAllText(sDocs & "/manual_eng.html"), Does.Contain("Air consumption").IgnoreCase)
    End Sub

    <Test>
    Public Sub HomepageAndTheInfoLinks_OpenTheirAddresses()
        Dim f = StartProgram()
        f.ms_Help_Homepage.PerformClick()
        OnNextModal(Sub(w)
                        Dim d = CType(w, frm_jalvera_info)
                        ' LinkLabel has no PerformClick, so the protected OnLinkClicked is invoked
                        ' by reflection with an empty Link, raising LinkClicked as a user click
                        ' would.
                        For Each l As LinkLabel In {d.llbl_Email, d.llbl_Web}
                            l.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                Invoke(l, {New LinkLabelLinkClickedEventArgs(New LinkLabel.Link())})
                        Next
                        d.btn_OK.PerformClick()
                    End Sub)
        f.ms_Help_Info.PerformClick()
        ' There are three targets: the homepage from the menu and the two links of the info
        ' dialog.
        Assert.That(Opened(3), [Is].EquivalentTo({"http://www.vendor-homepage.example", "mailto:info@vendor.example", "http://www.vendor.example"}))
    End Sub

    ''' <summary>Fills the order assistant's address.</summary>
    Private Shared Sub Address(ByVal d As frm_jalvera_orderform, ByVal sName As String, ByVal sEmail As String)
        ' Every field except surname and email is fixed, so the tests vary only the two fields the
        ' assistant checks.
        d.txt_Company.Text = "Muster GmbH"
        d.txt_Vorname.Text = "Erika"
        d.txt_Name.Text = sName
        d.txt_Street.Text = "Musterstraße 1"
        d.txt_ZIP.Text = "12345"
        d.txt_City.Text = "Musterstadt"
        d.txt_Email.Text = sEmail
        d.txt_Register.Text = "Muster GmbH"
    End Sub

    <Test>
    Public Sub OrderAssistant_ComposesTheOrderMailAndKeepsTheEntries()
        Dim f = StartProgram()
        ' Prices are set before the assistant opens. The mail's total traced: 2 × 19.90 + 1 × 9.90
        ' = 39.80 + 9.90 = 49.70.
        sVC_Price = "19.90" : sVC_UPrice = "9.90"
        ' This answer to a message box shown during the assistant run is queued before
        ' ts_OrderForm is clicked.
        AnswerMessage()
        OnNextModal(Sub(w)
                        Dim d = CType(w, frm_jalvera_orderform)
                        d.txt_Anz.Text = "2"
                        d.txt_UAnz.Text = "1"
                        Address(d, "Mustermann", "e.mustermann@muster.example")
                        d.btn_Mail.PerformClick()
                        d.btn_PriceList.PerformClick()
                        d.btn_OrderForm.PerformClick()
                        d.btn_Exit.PerformClick()
                    End Sub)
        f.ts_OrderForm.PerformClick()

        Dim sOpened() As String = Opened(3)
        ' The mail is the one opened target that starts with mailto:. It is unescaped so the
        ' assertions can compare plain text with line breaks, and a missing mail becomes an empty
        ' string that fails the first assertion.
        Dim sMail As String = Uri.UnescapeDataString(If(sOpened.FirstOrDefault(Function(s) s.StartsWith("mailto:")), ""))
        Assert.That(sMail, Does.StartWith("mailto:order@vendor.example?subject=Bestellung&body=PneumaCalc - Bestellassistent"))
        Assert.That(sMail, Does.Contain("Anzahl: 2 Lizenz(en) PneumaCalc 2.0 zu je EUR 19.90" & vbCrLf & "Anzahl: 1 Update(s) von PneumaCalc 1.x zu je EUR 9.90"))
        ' ToString("0.00") follows the current culture, so the expected total uses the decimal
        ' separator of the test run.
        Assert.That(sMail, Does.Contain("Gesamtpreis:" & vbCrLf & "EUR " & (49.7D).ToString("0.00")))
        Assert.That(sMail, Does.Contain("Die Lieferung erfolgt gegen Vorkasse durch Überweisung."))
        Assert.That(sMail, Does.Contain("Herr Erika Mustermann" & vbCrLf & "Musterstraße 1" & vbCrLf & "12345 Musterstadt" & vbCrLf & "Deutschland"))
        Assert.That(sOpened, Has.Member("http://www.vendor.example/info/pricelist_ger.html"))
        Assert.That(sOpened, Has.Some.EndWith("/docs/orderform_ger.html"))

        ' The assistant and the register dialog are opened again only to read back what the first
        ' run stored; each is left with btn_Exit.
        Dim sName As String = "", sKdName As String = ""
        AnswerMessage()
        OnNextModal(Sub(w)
                        sName = CType(w, frm_jalvera_orderform).txt_Name.Text
                        CType(w, frm_jalvera_orderform).btn_Exit.PerformClick()
                    End Sub)
        f.ts_OrderForm.PerformClick()
        OnNextModal(Sub(w)
                        sKdName = CType(w, frm_jalvera_register).txt_KdName.Text
                        CType(w, frm_jalvera_register).btn_Exit.PerformClick()
                    End Sub)
        f.ts_Activate.PerformClick()
        Assert.That(sName, [Is].EqualTo("Mustermann"), "order.ini keeps the entries")
        Assert.That(sKdName, [Is].EqualTo("Muster GmbH"), "the register dialog takes the name from order.ini")
    End Sub

    <Test>
    Public Sub OrderAssistant_RefusesABadEmailOrNoSurname_AndOffersCashOnDeliveryInGermanyOnly()
        Dim f = StartProgram()
        Dim sFocus As New List(Of String)
        Dim bCod As New List(Of Boolean)
        AnswerMessage()
        OnNextModal(Sub(w)
                        Dim d = CType(w, frm_jalvera_orderform)
                        ' There are two cases, each with one bad field: an email without @ and an
                        ' empty surname. After the refused mail, the focused control shows which
                        ' field the assistant marked.
                        For Each c In {({"Mustermann", "erika.muster.example"}), ({"", "erika@muster.example"})}
                            Address(d, c(0), c(1))
                            AnswerMessage()
                            d.btn_Mail.PerformClick()
                            sFocus.Add(d.ActiveControl.Name)
                        Next
                        ' RadioButton2 is checked before the country is chosen, so the result
                        ' shows whether choosing Schweiz clears or disables it while Deutschland
                        ' keeps it.
                        For Each sCountry In {"Schweiz", "Deutschland"}
                            d.RadioButton2.Checked = True
                            d.ComboBox_Country.SelectedItem = sCountry
                            bCod.Add(d.RadioButton2.Enabled AndAlso d.RadioButton2.Checked)
                        Next
                        d.btn_Exit.PerformClick()
                    End Sub)
        f.ts_OrderForm.PerformClick()

        ' The first recorded message comes before the checks, and every later one must be the
        ' refusal text.
        Assert.That(Messages.Skip(1), [Is].All.EqualTo("PneumaCalc - Bestellassistent: Bitte prüfen Sie die markierte Eingabe."))
        Assert.That(sFocus, [Is].EqualTo({"txt_Email", "txt_Name"}))
        ' No log file means the opener was never started, so neither refused input composed a
        ' mail.
        Assert.That(File.Exists(sLog), [Is].False, "no mail")
        Assert.That(bCod, [Is].EqualTo({False, True}))
    End Sub

End Class
