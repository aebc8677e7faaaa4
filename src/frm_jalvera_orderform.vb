' Order form that collects licence and upgrade counts, customer address, register entry and
' payment choice, checks them, and turns them into a prefilled email order. On load, the form
' applies the language texts first, then restores earlier customer data through Order_Load if
' order.ini exists, and otherwise sets defaults. The mail button reads the controls into the
' shared sOA_ and dOA_ fields, computes the total from the sVC_ price strings, stores the data
' through Order_Save, and then opens a mailto link built by Bestellmail and AddMailParam. KeyPress
' and Leave handlers keep the count boxes numeric, while the company and name boxes pre-fill the
' register entry.
Partial Public Class frm_jalvera_orderform

#Region "Form handling"

    ''' <summary>
    ''' Builds the combo lists before filling any field, so the selections below have items to match
    ''' against.
    ''' </summary>
    Private Sub frm_jalvera_orderform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sTmp As String

        ' The customer number label stays hidden unless stored data supplies a number of exactly
        ' five characters.
        lbl_KdNr.Visible = False

        Fill_ComboCountry()
        Fill_ComboAnrede()


        '' Language  ''
        Language_Set()


        ' Order_Load fills the sOA_ fields from order.ini, and the form copies them into the
        ' controls, so a repeat customer sees the previous address.
        If FileExists(sAppDataFolder & "\order.ini") = True Then
            Order_Load()
            If Len(sOA_KdNr) = 5 Then
                lbl_KdNr.Text = sLX_OrderAssistant(2) & " " & sOA_KdNr
                lbl_KdNr.Visible = True
            End If

            ComboBox_Country.SelectedText = sOA_Country
            ComboBox_Anrede.SelectedText = sOA_Anrede

            txt_Company.Text = sOA_Company
            txt_Vorname.Text = sOA_Vorname
            txt_Name.Text = sOA_Name
            txt_Street.Text = sOA_Street
            txt_ZIP.Text = sOA_ZIP
            txt_City.Text = sOA_City
            txt_Email.Text = sOA_Email
            txt_Register.Text = sOA_Register

        Else

            ' Setting SelectedItem raises SelectedIndexChanged, which keeps cash on delivery
            ' enabled for this default country.
            ComboBox_Country.SelectedItem = "Deutschland"
            ' Uses the same language test as Fill_ComboAnrede, so the default matches one of the
            ' items added there.
            ComboBox_Anrede.SelectedItem = IIf(sLanguage = "ger", "Herr", "Mr.")


            txt_Company.Text = ""           ' Firma
            txt_Vorname.Text = ""           ' Vorname
            txt_Name.Text = ""              ' Nachname

            txt_Street.Text = ""
            txt_ZIP.Text = ""
            txt_City.Text = ""

            txt_Email.Text = ""
            txt_Register.Text = ""

        End If

        ' Counts and payment are reset on every open, even when address data was restored.
        txt_Anz.Text = "1"
        txt_UAnz.Text = "0"
        txt_Remarks.Text = ""

        ' Keeps iOA_Payment consistent with the checked radio button until the mail button reads
        ' the buttons again.
        RadioButton1.Checked = True
        iOA_Payment = 1

        CheckBox_InfoMail.Checked = False

        ' Update Calculator
        lbl_GP1_Price.Text = "EUR " & sVC_Price
        lbl_GP1_UPrice.Text = "EUR " & sVC_UPrice

        ' Shows the same four-paragraph information text as btn_Info each time the form opens.
        sTmp = sLX_MSG(61, 2) & vbNewLine & vbNewLine & _
               sLX_MSG(61, 3) & vbNewLine & vbNewLine & _
               sLX_MSG(61, 4) & vbNewLine & vbNewLine & _
               sLX_MSG(61, 5)
        MsgBox(sTmp, MsgBoxStyle.Information, sLX_MSG(61, 1))


        ' Update Calculator
        lbl_GP1_Price.Text = "EUR " & sVC_Price
        lbl_GP1_UPrice.Text = "EUR " & sVC_UPrice

    End Sub

    ''' <summary>
    ''' The free-text entry lets the user type another country, because sOA_Country is later read
    ''' from the combo's Text rather than from its selected item.
    ''' </summary>
    Private Sub Fill_ComboCountry()
        With ComboBox_Country
            .Items.Clear()
            .Items.Add("Deutschland")
            .Items.Add("Österreich")
            .Items.Add("Luxemburg")
            .Items.Add("Schweiz")
            .Items.Add("...for other country make your input here")
            ' With Sorted set, the items appear alphabetically rather than in the order they were
            ' added.
            .Sorted = True
        End With
    End Sub

    ''' <summary>
    ''' Salutation items depend on sLanguage: "ger" gives the German pair, and any other value gives
    ''' the English pair.
    ''' </summary>
    Private Sub Fill_ComboAnrede()
        With ComboBox_Anrede
            .Items.Clear()


            Select Case sLanguage
                Case "ger"
                    .Items.Add("Herr")
                    .Items.Add("Frau")

                Case Else
                    .Items.Add("Mr.")
                    .Items.Add("Mrs.")
            End Select

            .Sorted = True
        End With

    End Sub

    Private Sub btn_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Info.Click
        Dim sTmp As String

        sTmp = sLX_MSG(61, 2) & vbNewLine & vbNewLine & _
               sLX_MSG(61, 3) & vbNewLine & vbNewLine & _
               sLX_MSG(61, 4) & vbNewLine & vbNewLine & _
               sLX_MSG(61, 5)
        MsgBox(sTmp, MsgBoxStyle.Information, sLX_MSG(61, 1))

    End Sub

    Private Sub btn_PriceList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PriceList.Click
        BASIC_Open("http://www.vendor.example/info/pricelist_ger.html")
    End Sub

    Private Sub btn_OrderForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OrderForm.Click
        BASIC_ShowOrderForm()
    End Sub

    Private Sub btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exit.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Validates the form top to bottom, and the first failing field gets focus with its text
    ''' selected. Every failure jumps to LBL_EXIT, so one shared message is shown and nothing is
    ''' saved or mailed.
    ''' </summary>
    Private Sub btn_Mail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Mail.Click
        Dim sTmp As String
        Dim sMsg As String


        sMsg = ""
        sTmp = ""


        ' An empty count is treated as zero, so CInt below gets a number.
        If txt_Anz.Text = "" Then
            txt_Anz.Text = "0"
        End If

        If txt_UAnz.Text = "" Then
            txt_UAnz.Text = "0"
        End If



        dOA_LicAnz = CInt(txt_Anz.Text)
        dOA_ULicAnz = CInt(txt_UAnz.Text)

        ' Each count is capped at 999.
        If dOA_LicAnz > 999 Then
            txt_Anz.Focus()
            txt_Anz.Select(0, (Len(txt_Anz.Text)))
            GoTo LBL_EXIT
        End If

        If dOA_ULicAnz > 999 Then
            txt_UAnz.Focus()
            txt_UAnz.Select(0, (Len(txt_UAnz.Text)))
            GoTo LBL_EXIT
        End If

        ' At least one licence or one upgrade must be ordered. For example, 0 and 0 is rejected,
        ' while 0 and 2 passes.
        If dOA_LicAnz < 1 And dOA_ULicAnz < 1 Then
            txt_Anz.Focus()
            txt_Anz.Select(0, (Len(txt_Anz.Text)))
            GoTo LBL_EXIT
        End If


        ' Val reads the leading numeric part of each price string with "." as the decimal point,
        ' so "49.90" becomes 49.9.
        dOA_EP = Val(sVC_Price)
        dOA_UEP = Val(sVC_UPrice)
        dOA_NN = Val(sVC_NN)

        ' For example, 2 licences at 10 plus 1 upgrade at 5 gives 25, and paying cash on delivery
        ' later adds dOA_NN to this.
        dOA_GP = dOA_LicAnz * dOA_EP + dOA_ULicAnz * dOA_UEP


        ' Firma
        sOA_Company = Trim(txt_Company.Text)
        txt_Company.Text = sOA_Company

        ' Anrede
        sOA_Anrede = ComboBox_Anrede.Text

        ' Vorname
        sOA_Vorname = Trim(txt_Vorname.Text)
        txt_Vorname.Text = sOA_Vorname

        ' Name
        sOA_Name = Trim(txt_Name.Text)
        txt_Name.Text = sOA_Name
        ' Company is optional, but name, street, ZIP, city, email and register entry must be
        ' non-empty after trimming.
        If sOA_Name = "" Then
            txt_Name.Focus()
            txt_Name.Select(0, (Len(txt_Name.Text)))
            GoTo LBL_EXIT
        End If

        ' Straße
        sOA_Street = Trim(txt_Street.Text)
        txt_Street.Text = sOA_Street
        If sOA_Street = "" Then
            txt_Street.Focus()
            txt_Street.Select(0, (Len(txt_Street.Text)))
            GoTo LBL_EXIT
        End If

        ' PLZ
        sOA_ZIP = Trim(txt_ZIP.Text)
        txt_ZIP.Text = sOA_ZIP
        If sOA_ZIP = "" Then
            txt_ZIP.Focus()
            txt_ZIP.Select(0, (Len(txt_ZIP.Text)))
            GoTo LBL_EXIT
        End If


        ' Ort
        sOA_City = Trim(txt_City.Text)
        txt_City.Text = sOA_City
        If sOA_City = "" Then
            txt_City.Focus()
            txt_City.Select(0, (Len(txt_City.Text)))
            GoTo LBL_EXIT
        End If

        sOA_Country = ComboBox_Country.Text

        ' e-mail
        sOA_Email = Trim(txt_Email.Text)
        txt_Email.Text = sOA_Email
        If sOA_Email = "" Then
            txt_Email.Focus()
            txt_Email.Select(0, (Len(txt_Email.Text)))
            GoTo LBL_EXIT
        End If

        ' A name before the "@" and a dot in the domain after it, as in "a@b.c".
        If sOA_Email.IndexOf("@") > 0 And sOA_Email.LastIndexOf(".") > sOA_Email.IndexOf("@") + 1 Then
            ' OK;
        Else
            ' Rejects, for example, "@b.c", where "@" is at index 0, and "a@.c", where the last
            ' dot at index 2 is not greater than 1 + 1.
            txt_Email.Focus()
            txt_Email.Select(0, (Len(txt_Email.Text)))
            GoTo LBL_EXIT
        End If


        ' Register
        sOA_Register = Trim(txt_Register.Text)
        txt_Register.Text = sOA_Register
        If sOA_Register = "" Then
            txt_Register.Focus()
            txt_Register.Select(0, (Len(txt_Register.Text)))
            GoTo LBL_EXIT
        End If

        ' Payment
        If RadioButton1.Checked = True Then iOA_Payment = 1
        ' Only one radio button can be checked, so exactly one of these assignments takes effect.
        If RadioButton2.Checked = True Then iOA_Payment = 2
        If RadioButton3.Checked = True Then iOA_Payment = 3
        ' Cash on delivery adds its fee to the total that the mail states.
        If iOA_Payment = 2 Then dOA_GP = dOA_GP + dOA_NN


        ' InfoMail
        bOA_InfoMail = CheckBox_InfoMail.CheckState


        ' Remarks
        sOA_Remarks = Trim(txt_Remarks.Text)

        ''''''' E-Mail (Body Text): '''''''''

        sMsg = ""

        ' The body is assembled as plain text with vbNewLine breaks, and Bestellmail escapes these
        ' later for the mailto link.
        sMsg = sLX_OrderAssistant(29) & vbNewLine       ' Order Assistant
        sMsg = sMsg & sLX_OrderAssistant(30) & vbNewLine & vbNewLine

        ' Chooses among only licences, only upgrades, or both. Zero for both was already rejected,
        ' so the last branch means both counts are at least 1. The unit prices come from the
        ' labels, which hold "EUR " plus the price string.
        If dOA_LicAnz > 0 And dOA_ULicAnz < 1 Then
            sMsg = sMsg & sLX_OrderAssistant(32) & dOA_LicAnz.ToString & sLX_OrderAssistant(33) & lbl_GP1_Price.Text & vbNewLine
        ElseIf dOA_LicAnz < 1 And dOA_ULicAnz > 0 Then
            sMsg = sMsg & sLX_OrderAssistant(32) & dOA_ULicAnz.ToString & sLX_OrderAssistant(38) & lbl_GP1_UPrice.Text & vbNewLine
        Else
            sMsg = sMsg & sLX_OrderAssistant(32) & dOA_LicAnz.ToString & sLX_OrderAssistant(33) & lbl_GP1_Price.Text & vbNewLine
            sMsg = sMsg & sLX_OrderAssistant(37)
            sMsg = sMsg & dOA_ULicAnz.ToString & sLX_OrderAssistant(38) & lbl_GP1_UPrice.Text & vbNewLine
        End If

        sMsg = sMsg & vbNewLine

        sMsg = sMsg & sLX_OrderAssistant(36) & vbNewLine
        ' The total is formatted with two decimal places and includes the cash-on-delivery fee
        ' when payment 2 is chosen.
        sMsg = sMsg & "EUR " & dOA_GP.ToString("0.00") & vbNewLine & vbNewLine          ' Gesamtpreis


        sMsg = sMsg & sLX_OrderAssistant(16) & ":" & vbNewLine  ' Zahlungsweise:

        Select Case iOA_Payment
            Case 1  '' Vorkasse (Bank)

                sMsg = sMsg & sLX_OrderAssistant(17) & vbNewLine
                sMsg = sMsg & sLX_OrderAssistant(18) & vbNewLine    ' Bank

            Case 2    '' per Nachnahme:

                ' Fills the "#1" and "#2" placeholders with the fee and postage strings, matching
                ' the radio button text built in Language_Set. The binary compare makes the match
                ' case-sensitive.
                sTmp = Replace(sLX_OrderAssistant(19), "#1", sVC_NN, , , vbBinaryCompare)
                sTmp = Replace(sTmp, "#2", sVC_Post, , , vbBinaryCompare)

                sMsg = sMsg & sTmp & vbNewLine

            Case 3    '' auf Rechnung:

                sMsg = sMsg & sLX_OrderAssistant(21) & vbNewLine

        End Select

        sMsg = sMsg & sLX_OrderAssistant(35) & sOA_Register & vbNewLine & vbNewLine     ' Registereintrag für ...

        sMsg = sMsg & sLX_OrderAssistant(34) & vbNewLine  ' Kundendaten:

        ' Here any non-empty customer number is added, while Load shows the label only for
        ' five-character numbers.
        If sOA_KdNr <> "" Then
            sMsg = sMsg & sLX_OrderAssistant(2) & " " & sOA_KdNr & vbNewLine       ' Kundenummer
        End If

        If Len(sOA_Company) > 0 Then
            sMsg = sMsg & sOA_Company & vbNewLine           ' Firma
        End If

        sMsg = sMsg & sOA_Anrede & " " & sOA_Vorname & " " & sOA_Name & vbNewLine                         ' Anrede, Vorname, Nachname
        sMsg = sMsg & sOA_Street & vbNewLine                ' Straße
        sMsg = sMsg & sOA_ZIP & " " & sOA_City & vbNewLine  ' PLZ, Ort
        sMsg = sMsg & sOA_Country & vbNewLine & vbNewLine

        sMsg = sMsg & sLX_OrderAssistant(14) & " " & sOA_Email & vbNewLine & vbNewLine         ' e-mail

        ' The info mail line appears only when the checkbox state converts to True.
        If bOA_InfoMail = True Then
            sMsg = sMsg & sLX_OrderAssistant(23) & vbNewLine & vbNewLine    'Infomail erwünscht
        End If

        If Len(sOA_Remarks) > 0 Then
            sMsg = sMsg & sLX_OrderAssistant(24) & vbNewLine        ' Anmerkung
            sMsg = sMsg & sOA_Remarks & vbNewLine & vbNewLine
        End If

        ' The closing line names the application and its running version.
        sMsg = sMsg & sLX_OrderAssistant(31) & sLX_General(1) & ", " & sLX_General(2) & Application.ProductVersion

        ' order.ini schreiben
        Order_Save()

        ' EMail Bestellung erstellen
        Bestellmail("order@vendor.example", sLX_OrderAssistant(3), sMsg)

        ' The data is saved before the mail client opens, so it is restored on the next load even
        ' if the mail is never sent.
        Exit Sub

LBL_EXIT:
        MsgBox(sLX_MSG(51, 2), MsgBoxStyle.Exclamation, sLX_MSG(51, 1))
        Exit Sub

    End Sub
    ''' <summary>
    ''' Builds a mailto URI of the form recipient?subject=...&amp;body=... and opens it with
    ''' BASIC_Open. Empty subject or body parameters are left out.
    ''' </summary>
    Private Sub Bestellmail(ByVal sRecipient As String, Optional ByVal sSubject As String = "", Optional ByVal sBody As String = "")

        Dim sAllParam As String

        sAllParam = "" ' AllParams zunächst leeren

        If sSubject.Length > 0 Then
            AddMailParam(sAllParam, "subject=" & sSubject)
        End If

        If sBody.Length > 0 Then
            ' "%" must be escaped first. Otherwise the "%" in "%26", "%23", "%0a" and "%0d" would
            ' be escaped again, so "&" would end up as "%2526". Line breaks are encoded so the
            ' body keeps its layout inside the URI.
            AddMailParam(sAllParam, "body=" & sBody.Replace("%", "%25").Replace("&", "%26").Replace("#", "%23").Replace(vbLf, "%0a").Replace(vbCr, "%0d"))
        End If

        BASIC_Open("mailto:" & sRecipient & sAllParam)

    End Sub
    ''' <summary>
    ''' The first parameter is prefixed with "?" and each later one with "&amp;". For example,
    ''' subject then body gives "?subject=...&amp;body=...".
    ''' </summary>
    Private Sub AddMailParam(ByRef sAllParam As String, ByVal sParam As String)

        If sAllParam = String.Empty Then
            sAllParam = "?" & sParam
        Else
            sAllParam = sAllParam & "&" & sParam
        End If

    End Sub
#End Region

#Region "Company, Name"

    ''' <summary>
    ''' Trims the company name and, if the register box is still empty, copies the name into it.
    ''' </summary>
    Private Sub txt_Company_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Company.Leave

        sOA_Company = Trim(txt_Company.Text)
        txt_Company.Text = sOA_Company

        ' Only an empty register box is filled, so whichever of company or name is left first
        ' wins, and any text the user has typed is kept.
        If Len(sOA_Company) > 0 And txt_Register.Text = "" Then
            txt_Register.Text = sOA_Company
        End If


    End Sub

    Private Sub txt_Name_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Name.Leave

        sOA_Name = Trim(txt_Name.Text)
        txt_Name.Text = sOA_Name

        If Len(sOA_Name) > 0 And txt_Register.Text = "" Then
            txt_Register.Text = sOA_Name
        End If


    End Sub


#End Region

#Region "Payment"

    ''' <summary>
    ''' Cash on delivery is offered only for "Deutschland". Any other selection, including typed
    ''' free text, forces payment 1 and disables option 2, so iOA_Payment cannot be 2 for other
    ''' countries.
    ''' </summary>
    Private Sub ComboBox_Country_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Country.SelectedIndexChanged

        If ComboBox_Country.SelectedItem = "Deutschland" Then
            RadioButton2.Enabled = True
        Else
            RadioButton1.Checked = True
            RadioButton2.Enabled = False
        End If

    End Sub

#End Region

#Region "Language"

    ''' <summary>
    ''' Sets every caption from the sLX_ tables by index. Load calls it before restoring data, so
    ''' the customer number label text is replaced there when shown.
    ''' </summary>
    Private Sub Language_Set()
        Dim sTmp As String

        'Title:
        Me.Text = sLX_General(1)
        lbl_Head.Text = sLX_OrderAssistant(1)    ' Order Assistant
        lbl_KdNr.Text = sLX_OrderAssistant(2)    ' Your customer number

        'Anzahl
        GroupBox1.Text = sLX_OrderAssistant(3)    ' Order
        lbl_GP1_1.Text = sLX_OrderAssistant(4)    ' Hiermit bestelle ich (Anzahl)
        lbl_GP1_2.Text = sLX_OrderAssistant(5)    ' Lizenz(en)...
        lbl_GP1_3.Text = sLX_OrderAssistant(6)    ' Preis pro Lizenz:
        lbl_GP1_4.Text = sLX_OrderAssistant(7)    ' Upgrades von lormelin PneumaCalc 1.x
        lbl_GP1_5.Text = sLX_OrderAssistant(6)    ' Preis pro Lizenz:

        GroupBox2.Text = sLX_OrderAssistant(8)    'Allgemeine Angaben
        lbl_GP2_1.Text = sLX_OrderAssistant(9)    'Firma
        lbl_GP2_2.Text = sLX_OrderAssistant(10)   'Vorname, Nachname
        lbl_GP2_3.Text = sLX_OrderAssistant(11)   'Straße
        lbl_GP2_4.Text = sLX_OrderAssistant(12)   ' PLZ/Ort:
        lbl_GP2_5.Text = sLX_OrderAssistant(13)   'Land:
        lbl_GP2_6.Text = sLX_OrderAssistant(14)   'e-mail
        lbl_GP2_7.Text = sLX_OrderAssistant(15)   'Registriereintrag:


        GroupBox3.Text = sLX_OrderAssistant(16)   'Gewünschte Zahlungsweise:
        RadioButton1.Text = sLX_OrderAssistant(17)   'Vorkasse
        lbl_GP3_1.Text = sLX_OrderAssistant(18)
        ' The payment option text carries the fee and postage through the same placeholder
        ' substitution used in the mail body.
        sTmp = Replace(sLX_OrderAssistant(19), "#1", sVC_NN, , , vbBinaryCompare)
        sTmp = Replace(sTmp, "#2", sVC_Post, , , vbBinaryCompare)

        RadioButton2.Text = sTmp
        lbl_GP3_2.Text = sLX_OrderAssistant(20)
        RadioButton3.Text = sLX_OrderAssistant(21)

        GroupBox4.Text = sLX_OrderAssistant(22)
        CheckBox_InfoMail.Text = sLX_OrderAssistant(23)
        lbl_GP4_1.Text = sLX_OrderAssistant(24)

        btn_Info.Text = sLX_OrderAssistant(25)
        btn_PriceList.Text = sLX_OrderAssistant(26)
        btn_OrderForm.Text = sLX_OrderAssistant(27)

        btn_Exit.Text = sLX_General(11)  'Abbrechen
        btn_Mail.Text = sLX_OrderAssistant(28)

    End Sub

#End Region

#Region "Anzahl"

    ''' <summary>
    ''' txt_Anz KeyPress:
    ''' Nur Ziffern und Backspace sind zulässig.
    ''' </summary>
    Private Sub txt_Anz_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Anz.KeyPress
        Const AscZero As Integer = 48       ' "0"
        Const AscOne As Integer = 49       ' "1"

        Dim sTmp As String

        With txt_Anz
            ' Asc of the typed character decides acceptance. Setting e.Handled discards the key.
            Select Case Asc(e.KeyChar)
                Case AscZero
                    sTmp = .Text

                    ' A "0" is refused only when the box already holds exactly "0", which prevents
                    ' "00".
                    If sTmp.IndexOf("0") = 0 And sTmp.Length = 1 Then
                        e.Handled = True
                    End If

                Case AscOne To 57   ' Ziffern Abfangen "1" ... "9"
                    ' OK
                Case Keys.Back     ' Backspace erlauben
                    ' OK
                Case Else
                    ' Any other key, including comma, minus and letters, is discarded, so typing
                    ' yields digits only.
                    e.Handled = True    ' keine weiteren Tastatureingaben
            End Select

        End With
    End Sub

    ''' <summary>
    ''' Normalises the box when focus leaves. For example, "" becomes "0" and "007" becomes "7", so
    ''' btn_Mail's CInt sees a plain number.
    ''' </summary>
    Private Sub txt_Anz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Anz.Leave
        Dim dBox As Decimal

        ' Commas are turned into dots first, because Val only recognises "." as a decimal point.
        dBox = Val(Replace(txt_Anz.Text, ",", ".", , , vbBinaryCompare))

        ' Writes the number back with "." even if the current culture formats it with a comma.
        txt_Anz.Text = Replace(dBox.ToString, ",", ".", , , vbBinaryCompare)

    End Sub

    ''' <summary>
    ''' Applies the same key filter as txt_Anz_KeyPress, so upgrade counts also accept only digits,
    ''' backspace, and no repeated leading zero.
    ''' </summary>
    Private Sub txt_UAnz_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_UAnz.KeyPress
        Const AscZero As Integer = 48       ' "0"
        Const AscOne As Integer = 49       ' "1"

        Dim sTmp As String

        With txt_UAnz
            Select Case Asc(e.KeyChar)
                Case AscZero
                    sTmp = .Text

                    If sTmp.IndexOf("0") = 0 And sTmp.Length = 1 Then
                        e.Handled = True
                    End If

                Case AscOne To 57   ' Ziffern Abfangen "1" ... "9"
                    ' OK
                Case Keys.Back     ' Backspace erlauben
                    ' OK
                Case Else
                    e.Handled = True    ' keine weiteren Tastatureingaben
            End Select

        End With

    End Sub
    ''' <summary>
    ''' Applies the same normalisation as txt_Anz_Leave, so an empty or zero-padded upgrade count
    ''' becomes a plain number such as "0".
    ''' </summary>
    Private Sub txt_UAnz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_UAnz.Leave
        Dim dBox As Decimal

        dBox = Val(Replace(txt_UAnz.Text, ",", ".", , , vbBinaryCompare))

        txt_UAnz.Text = Replace(dBox.ToString, ",", ".", , , vbBinaryCompare)

    End Sub

#End Region

End Class
