' Keeps the cylinder editing form's labels, inputs, enabled options and picture in step with the
' cylinder state held in five string fields and the show mode. GFX_Manager is the entry point: it
' relabels and shows or hides panels for the current type, switches between free text entry and
' database display, forces some state fields, then builds a type number from the five fields and
' loads the matching bitmap. In manual mode it calls UserInput_Manager, which sizes the dimension
' text boxes and may overwrite state for type "5", before the type number is built, and it ends by
' running Berechnung. Nothing happens until bCylEdit_Initiated is set.
Partial Public Class frm_jalvera_cyledit
    Inherits System.Windows.Forms.Form

    ''** The GFX_Manager will switch the visibility of various features depending on the occasion of cyltype, dblcyl and singlecyl **
    Private Sub GFX_Manager()

        ' Until bCylEdit_Initiated is True the method returns at once, so no labels, picture,
        ' spring-force reset or Berechnung happen.
        If bCylEdit_Initiated = False Then
            Exit Sub
        End If

        Dim sTemp_JALVERA_TypNr As String
        Dim CylGFX As Bitmap
        Dim CylError As Exception

        ' Types "1" to "3" share one layout with piston, rod and stroke in mm. Type "5" gives the
        ' piston, right rod and stroke inputs other captions, with units "dm³/1°" and "°", and
        ' hides the rod, action and force panels. Any other value, such as "4", leaves this part
        ' of the layout as it was.
        Select Case sCylEdit_KTypRdFl

            Case "1", "2", "3"
                Panel_Input_KS.Visible = True
                Panel_Input_wirk.Visible = True
                Panel_Input_KS_RQ.Visible = True

                Label_Input_Hub.Text = sLX_Cyl_Header_Label(14)
                Label_Unit_Hub.Text = "mm"
                Label_Input_Kolben.Text = sLX_Cyl_Header_Label(11)
                Label_Unit_Kolben.Text = "mm"
                Label_Unit_Kolbenstange_Rechts.Text = "mm"

                Panel_Input_Fr.Visible = True
                btn_Info_Fr.Visible = True
                Panel_Input_FFeder.Visible = True

                ' Arrangements "1" and "3" label only the right rod, from header indices 12, 13,
                ' 38 or 39 chosen by its shape. Arrangements "2" and "4" label both sides, and the
                ' right side then takes indices 41 to 44 instead.
                Select Case sCylEdit_KS
                    Case "1", "3"
                        Select Case sCylEdit_KS_re
                            Case "2"
                                Label_Input_Kolbenstange_Rechts.Text = sLX_Cyl_Header_Label(13)
                            Case "3"
                                Label_Input_Kolbenstange_Rechts.Text = sLX_Cyl_Header_Label(38)
                            Case "4"
                                Label_Input_Kolbenstange_Rechts.Text = sLX_Cyl_Header_Label(39)
                            Case Else
                                Label_Input_Kolbenstange_Rechts.Text = sLX_Cyl_Header_Label(12)
                        End Select

                    Case "2", "4"
                        ' Ticked, the left rod copies the right rod's shape and
                        ' iCylEdit_LiRe_gleich is 1. Unticked, the left shape is reset to "1" and
                        ' the shape radio buttons get captions 33, 35 and 37 instead of 32, 34 and
                        ' 36; caption 31 is shared.
                        If CheckBoxKS_gleich.Checked = True Then
                            iCylEdit_LiRe_gleich = 1

                            RadioButton_KS_R.Text = sLX_Cyl_Header_Label(31)
                            RadioButton_KS_Q.Text = sLX_Cyl_Header_Label(32)
                            RadioButton_KS_Hex.Text = sLX_Cyl_Header_Label(34)
                            RadioButton_KS_Rechteck.Text = sLX_Cyl_Header_Label(36)

                            sCylEdit_KS_li = sCylEdit_KS_re
                        Else
                            iCylEdit_LiRe_gleich = 0
                            RadioButton_KS_R.Text = sLX_Cyl_Header_Label(31)
                            RadioButton_KS_Q.Text = sLX_Cyl_Header_Label(33)
                            RadioButton_KS_Hex.Text = sLX_Cyl_Header_Label(35)
                            RadioButton_KS_Rechteck.Text = sLX_Cyl_Header_Label(37)

                            sCylEdit_KS_li = "1" 'RD
                        End If

                        ' The left label follows the shape just set above. For example, ticked
                        ' with right shape "3" gives index 38, while unticked always falls to Case
                        ' Else and index 40.
                        Select Case sCylEdit_KS_li
                            Case "2"
                                Label_Input_Kolbenstange_Links.Text = sLX_Cyl_Header_Label(13)
                            Case "3"
                                Label_Input_Kolbenstange_Links.Text = sLX_Cyl_Header_Label(38)
                            Case "4"
                                Label_Input_Kolbenstange_Links.Text = sLX_Cyl_Header_Label(39)
                            Case Else
                                Label_Input_Kolbenstange_Links.Text = sLX_Cyl_Header_Label(40)
                        End Select

                        Select Case sCylEdit_KS_re
                            Case "2"
                                Label_Input_Kolbenstange_Rechts.Text = sLX_Cyl_Header_Label(42)
                            Case "3"
                                Label_Input_Kolbenstange_Rechts.Text = sLX_Cyl_Header_Label(43)
                            Case "4"
                                Label_Input_Kolbenstange_Rechts.Text = sLX_Cyl_Header_Label(44)
                            Case Else
                                Label_Input_Kolbenstange_Rechts.Text = sLX_Cyl_Header_Label(41)
                        End Select

                End Select

            Case "5"
                Panel_Input_KS.Visible = False
                Panel_Input_wirk.Visible = False
                Panel_Input_KS_RQ.Visible = False
                Panel_Input_Kolbenstange_Links.Visible = False

                Label_Input_Kolben.Text = sLX_Cyl_Header_Label(48)
                Label_Unit_Kolben.Text = ""
                Label_Input_Kolbenstange_Rechts.Text = sLX_Cyl_Header_Label(49)
                Label_Unit_Kolbenstange_Rechts.Text = "dm³/1°"
                Label_Input_Hub.Text = sLX_Cyl_Header_Label(50)
                Label_Unit_Hub.Text = "°"

                Panel_Input_Fr.Visible = False
                btn_Info_Fr.Visible = False
                Panel_Input_FFeder.Visible = False
        End Select


        ''Einbau / manuell
        Select Case iCylShowMode
            ' Manual mode puts free text boxes in place of the database labels and combo boxes and
            ' makes every type and rod radio button editable. The radio checks are then set from
            ' the state fields.
            Case 0 ' manuell
                Label_InputDB_Choice.Visible = False
                ComboBox_Input_Choice.Visible = False
                TextBox_Input_ChoiceHerst.Visible = True
                TextBox_Input_ChoiceType.Visible = True
                Label_InputDB_Kolben.Visible = False
                TextBox_Input_Kolben.Visible = True
                ComboBox_Input_Kolben.Visible = False
                Label_Unit_Kolben.Left = 260
                Label_InputDB_Kolbenstange_Links.Visible = False
                TextBox_Input_KS1_Links.Visible = True
                Label_InputDB_Kolbenstange_Rechts.Visible = False
                TextBox_Input_KS1_Rechts.Visible = True
                Label_InputDB_FFeder.Visible = False
                TextBox_Input_FFeder.Visible = True

                RadioButton_KTyp_Rd.Enabled = True
                RadioButton_KTyp_Fl.Enabled = True
                RadioButton_KTyp_Schwenk.Enabled = True
                RadioButton_KS_E.Enabled = True
                RadioButton_KS_B.Enabled = True
                RadioButton_wirk_E.Enabled = True
                RadioButton_wirk_D.Enabled = True
                RadioButton_wirk_EZ.Enabled = True
                RadioButton_KS_R.Enabled = True
                RadioButton_KS_Q.Enabled = True
                RadioButton_KS_Hex.Enabled = True
                RadioButton_KS_Rechteck.Enabled = True
                Panel_Info_Anschluss.Visible = False

                ' Arrangement "1" checks E; any other value checks B.
                Select Case sCylEdit_KS
                    Case "1"
                        RadioButton_KS_E.Checked = True
                        RadioButton_KS_B.Checked = False
                    Case Else
                        RadioButton_KS_E.Checked = False
                        RadioButton_KS_B.Checked = True
                End Select

                ' Action "1" checks E, "3" checks EZ, and any other value checks D.
                Select Case sCylEdit_wirkend
                    Case "1"
                        RadioButton_wirk_E.Checked = True
                        RadioButton_wirk_D.Checked = False
                        RadioButton_wirk_EZ.Checked = False
                    Case "3"
                        RadioButton_wirk_E.Checked = False
                        RadioButton_wirk_D.Checked = False
                        RadioButton_wirk_EZ.Checked = True
                    Case Else
                        RadioButton_wirk_E.Checked = False
                        RadioButton_wirk_D.Checked = True
                        RadioButton_wirk_EZ.Checked = False
                End Select

                ' Only shapes "1" to "4" change the checks; any other value, such as "5", leaves
                ' all four shape buttons as they were.
                Select Case sCylEdit_KS_re
                    Case "1"
                        RadioButton_KS_R.Checked = True
                        RadioButton_KS_Q.Checked = False
                        RadioButton_KS_Hex.Checked = False
                        RadioButton_KS_Rechteck.Checked = False
                    Case "2"
                        RadioButton_KS_R.Checked = False
                        RadioButton_KS_Q.Checked = True
                        RadioButton_KS_Hex.Checked = False
                        RadioButton_KS_Rechteck.Checked = False
                    Case "3"
                        RadioButton_KS_R.Checked = False
                        RadioButton_KS_Q.Checked = False
                        RadioButton_KS_Hex.Checked = True
                        RadioButton_KS_Rechteck.Checked = False
                    Case "4"
                        RadioButton_KS_R.Checked = False
                        RadioButton_KS_Q.Checked = False
                        RadioButton_KS_Hex.Checked = False
                        RadioButton_KS_Rechteck.Checked = True
                End Select

                ' UserInput_Manager runs here, before the type number is built below, so the "5"
                ' values it writes for type "5" already feed that number.
                UserInput_Manager()

            ' Any mode other than 0 shows database values in labels and a combo box and hides
            ' every manual text box, including the second-dimension ones. It also disables all
            ' option buttons and shows Panel_Info_Anschluss. UserInput_Manager is not called, so
            ' the state fields are not rewritten here.
            Case Else
                Label_InputDB_Choice.Visible = True
                ComboBox_Input_Choice.Visible = True
                TextBox_Input_ChoiceHerst.Visible = False
                TextBox_Input_ChoiceType.Visible = False
                Label_InputDB_Kolben.Visible = True
                TextBox_Input_Kolben.Visible = False
                TextBox_Input_Kolben2.Visible = False
                Label_X_Kolben.Visible = False
                ComboBox_Input_Kolben.Visible = True
                Label_Unit_Kolben.Left = 276
                Label_InputDB_Kolbenstange_Links.Visible = True
                TextBox_Input_KS1_Links.Visible = False
                TextBox_Input_KS2_Links.Visible = False
                Label_X_Kolbenstange_Links.Visible = False
                Label_InputDB_Kolbenstange_Rechts.Visible = True
                TextBox_Input_KS1_Rechts.Visible = False
                TextBox_Input_KS2_Rechts.Visible = False
                Label_X_Kolbenstange_Rechts.Visible = False
                Label_InputDB_FFeder.Visible = True
                TextBox_Input_FFeder.Visible = False

                RadioButton_KTyp_Rd.Enabled = False
                RadioButton_KTyp_Fl.Enabled = False
                RadioButton_KTyp_Schwenk.Enabled = False
                RadioButton_KS_E.Enabled = False
                RadioButton_KS_B.Enabled = False
                RadioButton_wirk_E.Enabled = False
                RadioButton_wirk_D.Enabled = False
                RadioButton_wirk_EZ.Enabled = False
                RadioButton_KS_R.Enabled = False
                RadioButton_KS_Q.Enabled = False
                RadioButton_KS_Hex.Enabled = False
                RadioButton_KS_Rechteck.Enabled = False
                Panel_Info_Anschluss.Visible = True

        End Select

        ' These overrides come after the labels above were chosen from the earlier values, so they
        ' reach only the type number, the picture, the spring-force step and later calls.
        If sCylEdit_KTypRdFl = "3" Then
            sCylEdit_KS = "3"
        End If
        If sCylEdit_KTypRdFl = "4" Then
            sCylEdit_KS = "4"
        End If
        If sCylEdit_KTypRdFl = "5" Then
            sCylEdit_wirkend = "5"
        End If

        ' The five fields are joined in fixed order and Substring(1, 4) drops the first character,
        ' the type. With one character per field the string has five characters; a shorter one
        ' makes Substring throw, and this is outside the Try. Example: "1", "2", "2", "1", "1"
        ' gives "12211", then "2211", loading gfx\wicyl_2211.bmp under the startup folder. Types
        ' that differ only in the first field load the same picture.
        sCylEdit_JALVERA_TypNr = sCylEdit_KTypRdFl & sCylEdit_KS & sCylEdit_wirkend & sCylEdit_KS_li & sCylEdit_KS_re
        sTemp_JALVERA_TypNr = sCylEdit_JALVERA_TypNr.Substring(1, 4)
        Try
            ' The new bitmap is loaded before the old one is disposed. A missing or unreadable
            ' file is caught into CylError and not rethrown, and the previous picture stays shown.
            CylGFX = New Bitmap(IO.Path.Combine(Application.StartupPath, "gfx", "wicyl_" & sTemp_JALVERA_TypNr & ".bmp"))
            ' The picture shown so far is let go, with its file.
            If PictureBox_Cyl.Image IsNot Nothing Then PictureBox_Cyl.Image.Dispose()
            PictureBox_Cyl.Image = CylGFX
            PictureBox_Cyl.Refresh()
        Catch ex As Exception
            CylError = ex
        End Try

        ' The spring-force input is shown only for action "1" and "3". Every other action,
        ' including "5" forced above, resets both the text box and the database label to "0" and
        ' hides the panel.
        Select Case sCylEdit_wirkend
            Case "1", "3"
                Panel_Input_FFeder.Visible = True
            Case Else
                TextBox_Input_FFeder.Text = "0"
                Label_InputDB_FFeder.Text = "0"
                Panel_Input_FFeder.Visible = False
        End Select

        ' Berechnung runs only in manual mode, after the state fields, type number and picture
        ' have been settled above.
        If iCylShowMode = 0 Then
            Berechnung()
        End If

    End Sub

    ''' <summary>
    ''' Type "2" and rod shape "4" narrow the first box to 36 and show a second box with its "X"
    ''' label. The other listed values use a single 82-wide box.
    ''' </summary>
    Private Sub UserInput_Manager()
        ' Type "3" and any unlisted value leave the piston boxes as they are.
        Select Case sCylEdit_KTypRdFl
            Case "1"
                TextBox_Input_Kolben.Width = 82
                Label_X_Kolben.Visible = False
                TextBox_Input_Kolben2.Visible = False

            Case "2"
                TextBox_Input_Kolben.Width = 36
                Label_X_Kolben.Visible = True
                TextBox_Input_Kolben2.Visible = True

            Case "5"
                TextBox_Input_Kolben.Width = 82
                Label_X_Kolben.Visible = False
                TextBox_Input_Kolben2.Visible = False

                ' Type "5" sets every state field, both rod shapes included, to "5". The rod
                ' checks below then take the single-box branch, and GFX_Manager builds "55555" and
                ' loads wicyl_5555.bmp.
                sCylEdit_KTypRdFl = "5"
                sCylEdit_KS = "5"
                sCylEdit_wirkend = "5"
                sCylEdit_KS_li = "5"
                sCylEdit_KS_re = "5"
        End Select

        ' Left and right rods are sized separately, and a left shape outside "1" to "5" leaves its
        ' boxes unchanged. When the checkbox is unticked, GFX_Manager has set the left shape to
        ' "1", so the left gets the single box.
        Select Case sCylEdit_KS_li
            Case "1", "2", "3", "5"
                TextBox_Input_KS1_Links.Width = 82
                Label_X_Kolbenstange_Links.Visible = False
                TextBox_Input_KS2_Links.Visible = False
            Case "4"
                TextBox_Input_KS1_Links.Width = 36
                Label_X_Kolbenstange_Links.Visible = True
                TextBox_Input_KS2_Links.Visible = True
        End Select

        ' The right rod follows the same rule, driven by sCylEdit_KS_re, the same value the right
        ' shape radio buttons are checked from.
        Select Case sCylEdit_KS_re
            Case "1", "2", "3", "5"
                TextBox_Input_KS1_Rechts.Width = 82
                Label_X_Kolbenstange_Rechts.Visible = False
                TextBox_Input_KS2_Rechts.Visible = False
            Case "4"
                TextBox_Input_KS1_Rechts.Width = 36
                Label_X_Kolbenstange_Rechts.Visible = True
                TextBox_Input_KS2_Rechts.Visible = True
        End Select
    End Sub
End Class
