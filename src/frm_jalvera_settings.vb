Public Class frm_jalvera_settings
    Private Sub frm_jalvera_settings_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' Flag für automatische Versionsprüfung auslesen und in Form setzen
        CheckBox_VCheck.Checked = bSetAutoUpdateCheck

        ' Flag für letzte Projektdatei auslesen und in Form setzen
        CheckBox_LoadLast.Checked = bLoadLast

        ' The list must be filled before SelectedItem is set below, or no entry would match.
        Fill_ComboLanguage()

        '  Aktuell eingestellte Sprache in Combo eintragen
        sLangOld = sLanguage '  für Wiederherstellen bei Abbruch
        ' Setting SelectedItem raises SelectedIndexChanged, which already loads the language file
        ' and relabels the form. Any code other than "eng" falls back to deutsch.
        With ComboBox_Language
            Select Case sLanguage
                Case "eng"
                    .SelectedItem = "english"
                Case Else
                    .SelectedItem = "deutsch"
            End Select
        End With

        '  Setze Sprache / Language
        Language_Set()

    End Sub
    ' Abbrechen
    Private Sub btn_Exit_Click(sender As Object, e As System.EventArgs) Handles btn_Exit.Click

        '  Wenn Sprache verändert, dann auf Originalsprache zurückstellen
        If sLangOld <> sLanguage Then
            ' Only the global code and language file are restored; the form closes, so its labels
            ' are not relabelled.
            sLanguage = sLangOld
            LanguageFile_Load()
        End If

        ' Beenden
        Close()
    End Sub
    ' Speichern
    Private Sub btn_Apply_Click(sender As Object, e As System.EventArgs) Handles btn_Apply.Click

        bSetAutoUpdateCheck = CheckBox_VCheck.Checked
        bLoadLast = CheckBox_LoadLast.Checked

        ' These strings must match the entries in Fill_ComboLanguage exactly.
        Select Case ComboBox_Language.SelectedItem
            Case "deutsch"
                sLanguage = "ger"
            Case "english"
                sLanguage = "eng"
        End Select

        ' Setzte Dateiname und Pfad für Settings / jalvera.ini, die Prozedur Ini_Save() benötigt diese Werte 
        sFName = sAppDataFolder & "\PneumaCalc\" & "jalvera.ini"
        Ini_Save(sFName)

        Close()
    End Sub
    ' ComboBox für Sprache füllen
    Private Sub Fill_ComboLanguage()

        With ComboBox_Language
            ' Clearing first avoids duplicate entries if Load runs again.
            .Items.Clear()

            '   Einträge füllen
            .Items.Add("deutsch")
            .Items.Add("english")

            ' Items are matched by text, never by index, so sorting does not break the mapping.
            .Sorted = True
        End With
    End Sub

    ' KeyPress-Event für Combo Sprache deaktivieren
    Private Sub ComboBox_Language_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox_Language.KeyPress
        ' Swallowing every typed key keeps free text out of the combo, so SelectedItem stays one
        ' of the two entries.
        e.Handled = True
    End Sub

    ' Setzt die Sprache / Language für dieses Formular
    Private Sub Language_Set()

        ' Formularüberschrift
        Text = sLX_General(1)

        ' Textboxen füllen
        lbl_Head.Text = sLX_Settings_Header_Label_Buttons(1)
        lbl_General.Text = sLX_Settings_Header_Label_Buttons(2)
        Label_Input1.Text = sLX_Settings_Header_Label_Buttons(3)
        Label_Input2.Text = sLX_Settings_Header_Label_Buttons(4)
        Label_Input3.Text = sLX_Settings_Header_Label_Buttons(5)

        ' Buttons füllen
        btn_Exit.Text = sLX_General(11)
        btn_Apply.Text = sLX_General(12)

    End Sub
    ' Sprachen / Languages
    Private Sub ComboBox_Language_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox_Language.SelectedIndexChanged

        '  Aktuell eingestellte Sprache in Combo eintragen
        Select Case ComboBox_Language.SelectedItem
            Case "deutsch"
                sLanguage = "ger"
            Case "english"
                sLanguage = "eng"
        End Select

        ' Sofort umsteigen auf eben angeklickte Sprache 
        LanguageFile_Load()

        ' Sprache/Language setzen
        Language_Set()
    End Sub
End Class
