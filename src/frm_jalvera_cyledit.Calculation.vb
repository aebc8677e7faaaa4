' Validates the cylinder editor's text-box inputs and computes piston and rod cross-sections,
' effective areas A1 and A2, push forces, swept volumes and compressed-air demand, writing each
' shown value as a row of sCylEdit_ResultField. Berechnung reads every input with Val, then runs a
' fixed-order chain of checks that stops at the first failure by jumping to ExitCalc, where the
' code in iCylEdit_InputError picks the text box to focus and the message to show. The entries of
' sCylEdit_JALVERA_TypNr choose the formulas: index 0 the piston shape, 1 how A1 and A2 are
' formed, 2 the acting mode for the result rows, 3 and 4 the left and right rod profiles. Results
' are left in form fields such as dWirk_A1_mm2, dDruckkraft_F1 and the dLuftverbrauch_ values, and
' the row counter iCylEdit_ResultCount is reset on every run.
Partial Public Class frm_jalvera_cyledit
  Inherits Form

  ''' <summary>
  ''' Recomputes everything from the current text boxes on each call; on success it fills the result
  ''' rows and enables btn_Accept, on failure it leaves btn_Accept unchanged and only reports the
  ''' first error found.
  ''' </summary>
  Private Sub Berechnung()

    ' Guards against running before the editor has been initialised, when the text boxes and type
    ' fields may not yet hold consistent values.
    If bCylEdit_Initiated = False Then Exit Sub
    ' Both counters are cleared first so that a failed run reports zero results and a successful
    ' run writes rows from 1 upward.
    iCylEdit_InputError = 0
    iCylEdit_ResultCount = 0

    Dim dAnzahlAktuator As Decimal
    Dim dDurchmesser, dDurchmesser2, dDurchmesser3, dAnzahlZyklenProMinute As Decimal
    Dim dFeder As Decimal
    Dim dReibung As Decimal
    Dim dKolbenstangeLinks, dKolbenstangeRechts As Decimal
    Dim dKolbenstange2Links, dKolbenstange2Rechts As Decimal
    Dim sUnitString() As String

    Dim dHypothenuse_1 As Decimal

    Dim dDurchmesserKolbenMin As Decimal
    Dim dDurchmesserKolbenMax As Decimal

    ' dGrenzwert is the limit printed by messages 17 to 20; it must be set before the GoTo that
    ' raises one of those codes.
    Dim dEckmass, dGrenzwert As Decimal

    'Input
    dAnzahlAktuator = Val(TextBox_Input_Stck.Text)
    ' Val reads only a leading number with a period as decimal separator and returns 0 for empty
    ' or non-numeric text, so a blank field reaches the zero checks below as 0.
    dDurchmesser = Val(TextBox_Input_Kolben.Text)
    dDurchmesser2 = Val(TextBox_Input_Kolben2.Text)
    ' Round pistons use the single diameter field; dDurchmesser3 is the name the round-piston
    ' checks and area formula use for it.
    dDurchmesser3 = dDurchmesser
    dDurchmesserKolbenMin = 0
    dDurchmesserKolbenMax = 0
    dKolbenstangeLinks = Val(TextBox_Input_KS1_Links.Text)
    dKolbenstange2Links = Val(TextBox_Input_KS2_Links.Text)
    dKolbenstangeRechts = Val(TextBox_Input_KS1_Rechts.Text)
    dKolbenstange2Rechts = Val(TextBox_Input_KS2_Rechts.Text)
    ' dKolbenstange mirrors the right rod size and is what the round right-rod area formula reads.
    dKolbenstange = dKolbenstangeRechts
    ' For swivel motors the right rod text box holds the volume per degree at one bar, so the same
    ' value is stored under that meaning as well.
    dVol_1grad_1bar = dKolbenstangeRechts
    dHypothenuse_1 = 0
    dEckmass = 0
    dGrenzwert = 0

    dHub = Val(TextBox_Input_Hub.Text)
    ' Likewise the stroke text box holds the swivel angle for swivel motors.
    dSchwenkwinkel = dHub
    dDruck_bar = Val(TextBox_Input_Druck.Text)
    dAnzahlZyklenProMinute = Val(TextBox_Input_Zyklen.Text)
    ' The entered cycle count is divided by the factor in column 2 of the selected cycle-unit row
    ' so the later per-minute products use one common rate.
    dAnzahlZyklenProMinute = dAnzahlZyklenProMinute / Val(sUnit_C(iUnit_C_Index, 2))    '10/6/17
    dReibung = Val(TextBox_Input_Fr.Text)
    dFeder = Val(TextBox_Input_FFeder.Text)

    'Input-Prüfung
    If dAnzahlAktuator < 1 Then
      ' These four checks apply to every type and run in this order; only the first failing one is
      ' reported, so a blank count hides a blank pressure.
      iCylEdit_InputError = 1
      GoTo ExitCalc
    ElseIf dDruck_bar = 0 Then
      iCylEdit_InputError = 2
      GoTo ExitCalc
    ElseIf dReibung >= 100 Then
      iCylEdit_InputError = 3
      GoTo ExitCalc
    ElseIf dHub = 0 Then
      iCylEdit_InputError = 4
      GoTo ExitCalc
    End If


    ' Mode 0 checks the entered geometry against itself; mode 1 only warns against the catalogue
    ' ranges; any other mode value skips both and goes straight to the calculation.
    If iCylShowMode = 0 Then

      'Kolben
      Select Case sCylEdit_JALVERA_TypNr(0)
        Case "1"    'einfach wirkend
          ' A zero piston size would give a zero area and zero forces and volumes, so it is
          ' rejected here.
          If dDurchmesser3 = 0 Then
            iCylEdit_InputError = 5
            GoTo ExitCalc
          End If

        Case "2"    'doppelt wirkend
          ' Piston type 2 has two dimensions whose product is its area, so each is checked on its
          ' own, giving codes 5 and 6.
          If dDurchmesser = 0 Then
            iCylEdit_InputError = 5
            GoTo ExitCalc
          ElseIf dDurchmesser2 = 0 Then
            iCylEdit_InputError = 6
            GoTo ExitCalc
          End If

        Case "5"    'Schwenkmotoren
          ' An angle of 360 or more is rejected with code 22, which focuses the stroke box because
          ' it carries the angle.
          If dSchwenkwinkel >= 360 Then
            iCylEdit_InputError = 22
            GoTo ExitCalc
          End If

      End Select


      'Kolbenstange(n)
      Select Case sCylEdit_JALVERA_TypNr(3)
        ' Profile 0 has no rod and needs no size; profile 5 belongs to swivel motors and is also
        ' not checked here.
        Case "0"    'ohne Kolbenstange

        Case "1", "2", "3"  'einfach- oder doppelseitige Kolbenstange gleichlang
          If dKolbenstangeLinks = 0 Then
            iCylEdit_InputError = 7
            GoTo ExitCalc
          End If

        ' Profile 4 uses two rod dimensions, so the second left field must be non-zero too.
        Case "4"    'einfache, einseitige, geknickte Kolbenstange, ungleichlang
          If dKolbenstangeLinks = 0 Then
            iCylEdit_InputError = 7
            GoTo ExitCalc

          ElseIf dKolbenstange2Links = 0 Then
            iCylEdit_InputError = 8
            GoTo ExitCalc
          End If

        Case "5"    'Schwenkmotor

      End Select

      'Anlengungen rechts
      Select Case sCylEdit_JALVERA_TypNr(4)

        Case "1", "2", "3"
          If dKolbenstangeRechts = 0 Then
            iCylEdit_InputError = 9
            GoTo ExitCalc
          End If

        Case "4"
          If dKolbenstangeRechts = 0 Then
            iCylEdit_InputError = 9
            GoTo ExitCalc

          ElseIf dKolbenstange2Rechts = 0 Then
            iCylEdit_InputError = 10
            GoTo ExitCalc
          End If

        Case "5"    'Schwenkmotor
          ' dVol_1grad_1bar was copied from the right rod box, so a zero there would make the
          ' swivel volume zero.
          If dVol_1grad_1bar = 0 Then
            iCylEdit_InputError = 21
            GoTo ExitCalc
          End If

      End Select

      'Angleichungen links
      Select Case sCylEdit_JALVERA_TypNr(0)
        Case "1"    'einfach wirkend

          ' For round pistons each right rod profile must fit inside the bore; the checks grow
          ' stricter from plain width to diagonal to corner dimension.
          Select Case sCylEdit_JALVERA_TypNr(4)

            Case "0"

            Case "1"
              'Kolbenstange Rechts muss kleiner als Kolben sein
              If dKolbenstangeRechts > dDurchmesser3 Then
                iCylEdit_InputError = 11
                GoTo ExitCalc
              End If

            Case "2"
              'Kolbenstange Rechts muss kleiner als Kolben sein
              If dKolbenstangeRechts > dDurchmesser3 Then
                iCylEdit_InputError = 11
                GoTo ExitCalc
              End If

              'Kolbenstange Rechts muss wegen Winkelübertragung mit 2 Umlenkungen unter 45° kleiner als Kolben*wurzel(2) sein
              dHypothenuse_1 = Math.Sqrt(2 * dKolbenstangeRechts * dKolbenstangeRechts)
              ' The square rod's diagonal is side times root 2; with a 10 mm side it is 14.142 mm,
              ' so a 14 mm bore fails with code 15.
              If dHypothenuse_1 > dDurchmesser3 Then
                iCylEdit_InputError = 15
                GoTo ExitCalc
              End If

            Case "3"
              'Kolbenstange Rechts muss wegen Winkelübertragung mit 2 Umlenkungen bis 30° kleiner als Kolben*cos(30°) sein
              dEckmass = dKolbenstangeRechts / Math.Cos(Math.PI / 6)
              ' Comparing width / cos30° with the bore is the same as comparing width with bore ×
              ' cos30°, so this is the largest allowed width shown in message 17, here 22 × 0.866
              ' = 19.0526 mm.
              dGrenzwert = dDurchmesser3 * Math.Cos(Math.PI / 6)
              If dEckmass > dDurchmesser3 Then
                iCylEdit_InputError = 17
                GoTo ExitCalc
              End If

            Case "4"
              'Kolbenstange Rechts muss kleiner als Kolben sein
              If dKolbenstangeRechts > dDurchmesser3 Then
                iCylEdit_InputError = 11
                GoTo ExitCalc
              End If

              'Kolbenstange 2 Rechts muss kleiner Kolben sein
              If dKolbenstange2Rechts > dDurchmesser3 Then
                iCylEdit_InputError = 12
                GoTo ExitCalc
              End If
              'Hypothenuse muss wegen Winkelübertragung mit 2 Umlenkungen kleiner als Kolben sein
              dHypothenuse_1 = Math.Sqrt(dKolbenstangeRechts * dKolbenstangeRechts + dKolbenstange2Rechts * dKolbenstange2Rechts)
              ' The rectangle's diagonal must fit the bore; 30 by 40 gives 50, so a 48 mm bore
              ' fails with code 15.
              If dHypothenuse_1 > dDurchmesser3 Then
                iCylEdit_InputError = 15
                GoTo ExitCalc
              End If
          End Select

          ' The left rod is only checked when index 1 is "2"; for other values a left rod entry is
          ' read but not validated against the bore.
          If sCylEdit_JALVERA_TypNr(1) = "2" Then     'Doppelt wirkend
            Select Case sCylEdit_JALVERA_TypNr(3)
              Case "0"

              Case "1"
                'Kolbenstange Links muss kleiner sein als Kolben
                If dKolbenstangeLinks > dDurchmesser3 Then
                  iCylEdit_InputError = 13
                  GoTo ExitCalc
                End If

              Case "2"
                'Kolbenstange Links muss kleiner sein als Kolben
                If dKolbenstangeLinks > dDurchmesser3 Then
                  iCylEdit_InputError = 13
                  GoTo ExitCalc
                End If

                'Kolbenstange Links muss wegen Winkelübertragung mit 2 Umlenkungen unter 45° kleiner als Kolben*wurzel(2) sein
                dHypothenuse_1 = Math.Sqrt(2 * dKolbenstangeLinks * dKolbenstangeLinks)
                If dHypothenuse_1 > dDurchmesser3 Then
                  iCylEdit_InputError = 16
                  GoTo ExitCalc
                End If

              Case "3"
                'Kolbenstange Links muss wegen Winkelübertragung mit 2 Umlenkungen bis 30° kleiner als Kolben*cos(30°) sein
                dEckmass = dKolbenstangeLinks / Math.Cos(Math.PI / 6)
                dGrenzwert = dDurchmesser3 * Math.Cos(Math.PI / 6)
                If dEckmass > dDurchmesser3 Then
                  iCylEdit_InputError = 18
                  GoTo ExitCalc
                End If

              Case "4"
                'Kolbenstange Links muss kleiner sein als Kolben
                If dKolbenstangeLinks > dDurchmesser3 Then
                  iCylEdit_InputError = 13
                  GoTo ExitCalc
                End If

                'Kolbenstange 2 Links muss kleiner sein als Kolben
                If dKolbenstange2Links > dDurchmesser3 Then
                  iCylEdit_InputError = 14
                  GoTo ExitCalc
                End If

                'Hypothenuse muss wegen Winkelübertragung mit 2 Umlenkungen kleiner als Kolben sein
                dHypothenuse_1 = Math.Sqrt(dKolbenstangeLinks * dKolbenstangeLinks + dKolbenstange2Links * dKolbenstange2Links)
                If dHypothenuse_1 > dDurchmesser3 Then
                  iCylEdit_InputError = 16
                  GoTo ExitCalc
                End If
            End Select
          End If

        ' Non-round pistons have two dimensions, so every rod size must fit both, which in effect
        ' means it must not exceed the smaller one.
        Case Else
          Select Case sCylEdit_JALVERA_TypNr(4)
            Case "0"

            Case "1"
              'Auf beiden Seiten max. Kolbenstangendurchmesser beachten
              If dKolbenstangeRechts > dDurchmesser Or dKolbenstangeRechts > dDurchmesser2 Then
                iCylEdit_InputError = 11
                GoTo ExitCalc
              End If

            Case "2"
              'Auf beiden Seiten max. Kolbenstangendurchmesser beachten
              If dKolbenstangeRechts > dDurchmesser Or dKolbenstangeRechts > dDurchmesser2 Then
                iCylEdit_InputError = 11
                GoTo ExitCalc
              End If

            Case "3"
              ' The plain width test uses the smaller piston dimension and the corner test the
              ' larger one, so both are sorted into min and max first.
              If dDurchmesser2 < dDurchmesser Then
                dDurchmesserKolbenMin = dDurchmesser2
                dDurchmesserKolbenMax = dDurchmesser
              Else
                dDurchmesserKolbenMin = dDurchmesser
                dDurchmesserKolbenMax = dDurchmesser2
              End If

              ' dGrenzwert is set before each GoTo, because the message for error 19 prints it. The
              ' first test uses the smaller piston side; the cos30° test below uses the larger side.
              If dKolbenstangeRechts > dDurchmesserKolbenMin Then
                dGrenzwert = dDurchmesserKolbenMin
                iCylEdit_InputError = 19
                GoTo ExitCalc
              End If

              'Kolbenstange Rechts muss wegen Winkelübertragung mit 2 Umlenkungen bis 30° kleiner als Kolben*cos(30°) sein
              dEckmass = dKolbenstangeRechts / Math.Cos(Math.PI / 6)
              ' With pistons 30 and 40 and a 36 mm rod, the first test passes with 36 > 30 false
              ' only if the rod is at most 30; a 28 mm rod passes it, gives 32.332 here and stays
              ' below 40.
              If dEckmass > dDurchmesserKolbenMax Then
                ' As for code 17, Max × cos30° is the largest rod width that passes this test and
                ' is what message 19 shows.
                dGrenzwert = dDurchmesserKolbenMax * Math.Cos(Math.PI / 6)
                iCylEdit_InputError = 19
                GoTo ExitCalc
              End If

            Case "4"
              'Auf beiden Seiten max. Kolbenstangendurchmesser beachten
              If dKolbenstangeRechts > dDurchmesser Or dKolbenstangeRechts > dDurchmesser2 Then
                iCylEdit_InputError = 11
                GoTo ExitCalc
              End If

              If dKolbenstange2Rechts > dDurchmesser Or dKolbenstange2Rechts > dDurchmesser2 Then
                iCylEdit_InputError = 12
                GoTo ExitCalc
              End If

          End Select

          ' The left side mirrors the right-side checks with codes 13, 14 and 20, again only when
          ' index 1 is "2".
          If sCylEdit_JALVERA_TypNr(1) = "2" Then     'Doppelt wirkend
            Select Case sCylEdit_JALVERA_TypNr(3)
              Case "0"

              Case "1"
                'Kolbenstange Links muss kleiner sein als Kolben
                If dKolbenstangeLinks > dDurchmesser Or dKolbenstangeLinks > dDurchmesser2 Then
                  iCylEdit_InputError = 13
                  GoTo ExitCalc
                End If

              Case "2"
                'Kolbenstange Links muss kleiner sein als Kolben
                If dKolbenstangeLinks > dDurchmesser Or dKolbenstangeLinks > dDurchmesser2 Then
                  iCylEdit_InputError = 13
                  GoTo ExitCalc
                End If

              Case "3"
                If dDurchmesser2 < dDurchmesser Then
                  dDurchmesserKolbenMin = dDurchmesser2
                  dDurchmesserKolbenMax = dDurchmesser
                Else
                  dDurchmesserKolbenMin = dDurchmesser
                  dDurchmesserKolbenMax = dDurchmesser2
                End If

                ' Shares the min/max ordering with the right side; dGrenzwert is again set before
                ' the jump so message 20 shows the limit that failed.
                If dKolbenstangeLinks > dDurchmesserKolbenMin Then
                  dGrenzwert = dDurchmesserKolbenMin
                  iCylEdit_InputError = 20
                  GoTo ExitCalc
                End If

                'Kolbenstange Links muss wegen Winkelübertragung mit 2 Umlenkungen bis 30° kleiner als Kolben*cos(30°) sein
                dEckmass = dKolbenstangeLinks / Math.Cos(Math.PI / 6)
                If dEckmass > dDurchmesserKolbenMax Then
                  dGrenzwert = dDurchmesserKolbenMax * Math.Cos(Math.PI / 6)
                  iCylEdit_InputError = 20
                  GoTo ExitCalc
                End If

              Case "4"
                'Kolbenstange Links muss kleiner sein als Kolben
                If dKolbenstangeLinks > dDurchmesser Or dKolbenstangeLinks > dDurchmesser2 Then
                  iCylEdit_InputError = 13
                  GoTo ExitCalc
                End If

                'Kolbenstange 2 Links muss kleiner sein als Kolben
                If dKolbenstange2Links > dDurchmesser Or dKolbenstange2Links > dDurchmesser2 Then
                  iCylEdit_InputError = 14
                  GoTo ExitCalc
                End If

            End Select
          End If

        End Select

    ElseIf iCylShowMode = 1 Then       'Deckel auswählen

      'Prüfen: Value in Range
      Select Case sCylEdit_JALVERA_TypNr(0)
        Case "5"
          If Convert.ToDouble(dSchwenkwinkel) > Val(sCylTypeField(iCylType_Index, iCylKolben_Index, 10)) Then
            MsgBox(sLX_MSG(93, 2) & dSchwenkwinkel.ToString & sLX_MSG(93, 3) & sCylTypeField(iCylType_Index, iCylKolben_Index, 10) & sLX_MSG(93, 4) & vbNewLine & sLX_MSG(93, 5), MsgBoxStyle.Information, sLX_MSG(93, 1))
          End If
        Case Else
          If Convert.ToDouble(dHub) < Val(sCylTypeField(iCylType_Index, iCylKolben_Index, 9)) Then
            MsgBox(sLX_MSG(55, 2) & dHub.ToString & sLX_MSG(55, 3) & sCylTypeField(iCylType_Index, iCylKolben_Index, 9) & sLX_MSG(55, 4) & vbNewLine & sLX_MSG(55, 5), MsgBoxStyle.Information, sLX_MSG(55, 1))
          End If
          If Convert.ToDouble(dHub) > Val(sCylTypeField(iCylType_Index, iCylKolben_Index, 10)) Then
            MsgBox(sLX_MSG(56, 2) & dHub.ToString & sLX_MSG(56, 3) & sCylTypeField(iCylType_Index, iCylKolben_Index, 10) & sLX_MSG(56, 4) & vbNewLine & sLX_MSG(56, 5), MsgBoxStyle.Information, sLX_MSG(56, 1))
          End If
      End Select

      If Convert.ToDouble(dDruck_bar) < Val(sCylTypeField(iCylType_Index, iCylKolben_Index, 11)) Then
        MsgBox(sLX_MSG(57, 2) & dDruck_bar.ToString & sLX_MSG(57, 3) & sCylTypeField(iCylType_Index, iCylKolben_Index, 11) & sLX_MSG(57, 4) & vbNewLine & sLX_MSG(57, 5), MsgBoxStyle.Information, sLX_MSG(57, 1))
      End If
      If Convert.ToDouble(dDruck_bar) > Val(sCylTypeField(iCylType_Index, iCylKolben_Index, 12)) Then
        MsgBox(sLX_MSG(58, 2) & dDruck_bar.ToString & sLX_MSG(58, 3) & sCylTypeField(iCylType_Index, iCylKolben_Index, 12) & sLX_MSG(58, 4) & vbNewLine & sLX_MSG(58, 5), MsgBoxStyle.Information, sLX_MSG(58, 1))
      End If

    End If


    'Querschnitt Kolben mm²
    Select Case sCylEdit_JALVERA_TypNr(0)
      ' 0.7853981633974483 is π/4, so this is the circle area; a 50 mm bore gives 1963.4954 mm².
      Case "1", "3", "4"
        dKolbenQuerschnitt_mm2 = 0.7853981633974483 * dDurchmesser3 * dDurchmesser3

      Case "2"
        ' Piston type 2 is treated as a rectangle of its two dimensions.
        dKolbenQuerschnitt_mm2 = dDurchmesser * dDurchmesser2

      ' For swivel motors no piston area is computed and dKolbenQuerschnitt_mm2 keeps whatever
      ' value it already held.
      Case "5"
    End Select

    'Querschnitt Kolbenstange Links mm²
    Select Case sCylEdit_JALVERA_TypNr(3)
      ' The left rod area feeds only A1 and only for index 1 values 2 and 4.
      Case "0"    'ohne Kolbenstange
        dKSQuerschnittLinks_mm2 = 0

      Case "1"
        dKSQuerschnittLinks_mm2 = 0.7853981633974483 * dKolbenstangeLinks * dKolbenstangeLinks

      Case "2"
        dKSQuerschnittLinks_mm2 = dKolbenstangeLinks * dKolbenstangeLinks

      Case "3"
        ' 1.5 × tan30° equals √3/2, the area factor of a regular hexagon measured across its
        ' flats; a 20 mm rod gives 346.41 mm².
        dKSQuerschnittLinks_mm2 = 1.5 * dKolbenstangeLinks * dKolbenstangeLinks * Math.Sin(Math.PI / 6) / Math.Cos(Math.PI / 6)

      Case "4"
        dKSQuerschnittLinks_mm2 = dKolbenstangeLinks * dKolbenstange2Links

      Case "5"     'Schwenkmotor

    End Select

    'Querschnitt Kolbenstange Rechts mm²
    Select Case sCylEdit_JALVERA_TypNr(4)
      Case "0"    'ohne Kolbenstange
        dKSQuerschnitt_mm2 = 0

      Case "1"
        ' Uses dKolbenstange, which was set equal to the right rod size above, so it matches the
        ' other right-side cases.
        dKSQuerschnitt_mm2 = 0.7853981633974483 * dKolbenstange * dKolbenstange

      Case "2"
        dKSQuerschnitt_mm2 = dKolbenstangeRechts * dKolbenstangeRechts

      Case "3"
        dKSQuerschnitt_mm2 = 1.5 * dKolbenstangeRechts * dKolbenstangeRechts * Math.Sin(Math.PI / 6) / Math.Cos(Math.PI / 6)

      Case "4"
        dKSQuerschnitt_mm2 = dKolbenstangeRechts * dKolbenstange2Rechts

      Case "5"     'Schwenkmotor

    End Select


    'Wirksame Kolbenquerschnitte A1 und A2 mm²
    Select Case sCylEdit_JALVERA_TypNr(1)
      ' Index 1 decides which rod areas reduce which side: 1 leaves A1 as the full piston, 2
      ' subtracts a rod on both sides.
      Case "1"    'einfaches Kolbenstangenprofil
        dWirk_A1_mm2 = dKolbenQuerschnitt_mm2
        dWirk_A2_mm2 = dKolbenQuerschnitt_mm2 - dKSQuerschnitt_mm2
      Case "2"    'doppeltes Kolbenstangenprofil
        dWirk_A1_mm2 = dKolbenQuerschnitt_mm2 - dKSQuerschnittLinks_mm2
        dWirk_A2_mm2 = dKolbenQuerschnitt_mm2 - dKSQuerschnitt_mm2
      Case "3"    'gekröpftes Kolbenstangenprofil (L1=L2)
        ' Values 3 and 4 double every area, so A1 and A2 describe two pistons acting together.
        dWirk_A1_mm2 = 2 * dKolbenQuerschnitt_mm2
        dWirk_A2_mm2 = 2 * dKolbenQuerschnitt_mm2 - 2 * dKSQuerschnitt_mm2
      Case "4"    'gekröpftes Kolbenstangenprofil (L1<>L2)
        dWirk_A1_mm2 = 2 * dKolbenQuerschnitt_mm2 - 2 * dKSQuerschnittLinks_mm2
        dWirk_A2_mm2 = 2 * dKolbenQuerschnitt_mm2 - 2 * dKSQuerschnitt_mm2
      ' For swivel motors A1 and A2 are not recomputed; the volumes below use dVol_1grad_1bar
      ' instead.
      Case "5"
    End Select

    'Ergebnistabelle
    Select Case sCylEdit_JALVERA_TypNr(2)
      ' Rows are numbered from 1 because the counter is incremented before each write.
      Case "1"    'einfach wirkend
        iCylEdit_ResultCount = iCylEdit_ResultCount + 1
        sCylEdit_ResultField(iCylEdit_ResultCount, 0) = sLX_Cyl_DGV_Columns(4)
        ' Math.Round on a Decimal uses banker's rounding to iDec places, so a value exactly
        ' half-way between two steps rounds to the even digit.
        sCylEdit_ResultField(iCylEdit_ResultCount, 1) = Math.Round(dWirk_A1_mm2, iDec).ToString
        sCylEdit_ResultField(iCylEdit_ResultCount, 2) = "mm²"

      Case "2"    'doppelt wirkend
        iCylEdit_ResultCount = iCylEdit_ResultCount + 1
        sCylEdit_ResultField(iCylEdit_ResultCount, 0) = sLX_Cyl_DGV_Columns(4)
        sCylEdit_ResultField(iCylEdit_ResultCount, 1) = Math.Round(dWirk_A1_mm2, iDec).ToString
        sCylEdit_ResultField(iCylEdit_ResultCount, 2) = "mm²"

        iCylEdit_ResultCount = iCylEdit_ResultCount + 1
        sCylEdit_ResultField(iCylEdit_ResultCount, 0) = sLX_Cyl_DGV_Columns(5)
        sCylEdit_ResultField(iCylEdit_ResultCount, 1) = Math.Round(dWirk_A2_mm2, iDec).ToString
        sCylEdit_ResultField(iCylEdit_ResultCount, 2) = "mm²"

      Case "3"    'einfach wirkend gegen Federdruck
        iCylEdit_ResultCount = iCylEdit_ResultCount + 1
        sCylEdit_ResultField(iCylEdit_ResultCount, 0) = sLX_Cyl_DGV_Columns(5)
        sCylEdit_ResultField(iCylEdit_ResultCount, 1) = Math.Round(dWirk_A2_mm2, iDec).ToString
        sCylEdit_ResultField(iCylEdit_ResultCount, 2) = "mm²"

      Case "4"
      Case "5"
    End Select

    'Ergebnistabelle Querschnitt Kolbenstange mm²
    Select Case sCylEdit_JALVERA_TypNr(2)
      ' The right rod area row is shown for modes 1, 2 and 3 and is absent for 4 and 5.
      Case "1", "2", "3"    'Wenn Einfachwirkend oder doppelt wirkend
        iCylEdit_ResultCount = iCylEdit_ResultCount + 1
        sCylEdit_ResultField(iCylEdit_ResultCount, 0) = sLX_Cyl_DGV_Columns(6)
        sCylEdit_ResultField(iCylEdit_ResultCount, 1) = Math.Round(dKSQuerschnitt_mm2, iDec).ToString
        sCylEdit_ResultField(iCylEdit_ResultCount, 2) = "mm²"

      Case "4"
      Case "5"
    End Select

    'Berechnung und Ergebnistabelle Druckkraft N
    Select Case sCylEdit_JALVERA_TypNr(2)
      ' Bar times mm² divided by 10 gives newtons, then dividing by (100 + friction %) / 100 takes
      ' off friction; A1 1963.5, 6 bar and 10 % give 1178.1 / 1.1 = 1071.0 N, minus a 50 N spring
      ' gives 1021.0 N.
      Case "1"    'einfach wirkend
        'F1=p*A1-FR
        dDruckkraft_F1 = ((dWirk_A1_mm2 * dDruck_bar) / 10) / (((100 + dReibung) / 100)) - dFeder

        iCylEdit_ResultCount = iCylEdit_ResultCount + 1
        sCylEdit_ResultField(iCylEdit_ResultCount, 0) = sLX_Cyl_DGV_Columns(7)
        sCylEdit_ResultField(iCylEdit_ResultCount, 1) = Math.Round(dDruckkraft_F1, iDec).ToString
        sCylEdit_ResultField(iCylEdit_ResultCount, 2) = "N"

      ' Double-acting forces use the same friction divisor but no spring deduction.
      Case "2"    'doppelt wirkend
        'F1=p*A1
        dDruckkraft_F1 = ((dWirk_A1_mm2 * dDruck_bar) / 10) / (((100 + dReibung) / 100))

        iCylEdit_ResultCount = iCylEdit_ResultCount + 1
        sCylEdit_ResultField(iCylEdit_ResultCount, 0) = sLX_Cyl_DGV_Columns(7)
        sCylEdit_ResultField(iCylEdit_ResultCount, 1) = Math.Round(dDruckkraft_F1, iDec).ToString
        sCylEdit_ResultField(iCylEdit_ResultCount, 2) = "N"

        'F2=p*A2
        dDruckkraft_F2 = ((dWirk_A2_mm2 * dDruck_bar) / 10) / (((100 + dReibung) / 100))

        ' The return force uses A2, which is smaller than A1 whenever a right rod area is
        ' subtracted.
        iCylEdit_ResultCount = iCylEdit_ResultCount + 1
        sCylEdit_ResultField(iCylEdit_ResultCount, 0) = sLX_Cyl_DGV_Columns(8)
        sCylEdit_ResultField(iCylEdit_ResultCount, 1) = Math.Round(dDruckkraft_F2, iDec).ToString
        sCylEdit_ResultField(iCylEdit_ResultCount, 2) = "N"

      ' Spring-return mode pushes with A2 against the spring, so the spring force is deducted from
      ' F2 and no F1 row is written.
      Case "3"    'einfach wirkend gegen Federdruck
        'F2=p*A2-FR
        dDruckkraft_F2 = ((dWirk_A2_mm2 * dDruck_bar) / 10) / (((100 + dReibung) / 100)) - dFeder

        iCylEdit_ResultCount = iCylEdit_ResultCount + 1
        sCylEdit_ResultField(iCylEdit_ResultCount, 0) = sLX_Cyl_DGV_Columns(8)
        sCylEdit_ResultField(iCylEdit_ResultCount, 1) = Math.Round(dDruckkraft_F2, iDec).ToString
        sCylEdit_ResultField(iCylEdit_ResultCount, 2) = "N"

      Case "4"
      Case "5"
    End Select

    ' Only the part of the flow unit before the slash is used for volume rows, so a label of the
    ' form volume/time gives its volume part.
    sUnitString = sUnit_Q(iUnit_Q_Index, 1).Split("/"c)

    'Einfach wirkend: Volumen des Kolbenrohres V1 mm³, Volumen der Kolbenstange V2 mm³
    Select Case sCylEdit_JALVERA_TypNr(0)
      Case "5"
        ' Swivel volume is volume per degree times the angle, scaled by 1,000,000 into the same
        ' units as A × stroke; both sides get the same volume.
        dVol_V1_mm3 = dVol_1grad_1bar * dSchwenkwinkel * 1000000
        dVol_V2_mm3 = dVol_V1_mm3

      Case Else
        ' Otherwise each swept volume is effective area times stroke.
        dVol_V1_mm3 = dWirk_A1_mm2 * dHub
        dVol_V2_mm3 = dWirk_A2_mm2 * dHub
    End Select

    'Einfach wirkend: Ergebnistabelle Volumen des Kolbenrohres mm³
    iCylEdit_ResultCount = iCylEdit_ResultCount + 1
    sCylEdit_ResultField(iCylEdit_ResultCount, 0) = sLX_Cyl_DGV_Columns(9)
    ' Volumes are stored in mm³ and divided by the factor in column 5 of the selected flow-unit
    ' row only when shown.
    sCylEdit_ResultField(iCylEdit_ResultCount, 1) = Math.Round(dVol_V1_mm3 / Val(sUnit_Q(iUnit_Q_Index, 5)), iDec).ToString
    sCylEdit_ResultField(iCylEdit_ResultCount, 2) = sUnitString(0)

    'Doppelt wirkend: Ergebnistabelle Volumen des Kolbenrohres mm³
    iCylEdit_ResultCount = iCylEdit_ResultCount + 1
    sCylEdit_ResultField(iCylEdit_ResultCount, 0) = sLX_Cyl_DGV_Columns(10)
    sCylEdit_ResultField(iCylEdit_ResultCount, 1) = Math.Round(dVol_V2_mm3 / Val(sUnit_Q(iUnit_Q_Index, 5)), iDec).ToString
    sCylEdit_ResultField(iCylEdit_ResultCount, 2) = sUnitString(0)

    'Einfach wirkend: Kompressionsluftbedarf
    '                    Q1=V1*(1+P)
    dLuftverbrauch_Q1_mm3 = dVol_V1_mm3 * (dDruck_bar + 1)
    ' Adding 1 converts gauge pressure to absolute, so free-air volume is V × (p + 1); 100,000 mm³
    ' at 6 bar needs 700,000 mm³.
    dLuftverbrauch_Q2_mm3 = dVol_V2_mm3 * (dDruck_bar + 1)

    'Doppelt wirkend: Kompressionsluftbedarf
    '                    Q2=V2*(1+P)
    '                    Q12=Q1+Q2
    If sCylEdit_JALVERA_TypNr(2) = "1" Then
      ' Single-acting mode 1 only fills the A1 side, so the A2 demand is cleared; mode 3 fills
      ' only A2, so Q1 is cleared instead.
      dLuftverbrauch_Q2_mm3 = 0
    End If
    If sCylEdit_JALVERA_TypNr(2) = "3" Then
      dLuftverbrauch_Q1_mm3 = 0
    End If
    ' Q12 is the demand of one full cycle of one actuator.
    dLuftverbrauch_Q12_mm3 = dLuftverbrauch_Q1_mm3 + dLuftverbrauch_Q2_mm3

    ' The total scales one cycle by the actuator count, which the input check keeps at 1 or more.
    dLuftverbrauch_Q12ges_mm3 = dLuftverbrauch_Q12_mm3 * dAnzahlAktuator
    ' Per-minute demand is one cycle times the converted cycle rate.
    dLuftverbrauch_Zyklus_mm3_pro_min = dLuftverbrauch_Q12_mm3 * dAnzahlZyklenProMinute
    ' Per-minute demand for all actuators; it is computed here but not written to a result row in
    ' this method.
    dLuftverbrauch_Zyklus_ges_mm3_pro_min = dLuftverbrauch_Zyklus_mm3_pro_min * dAnzahlAktuator

    'Ergebnistabelle: Kompressionsluftbedarf Q1 mm³/min
    iCylEdit_ResultCount = iCylEdit_ResultCount + 1
    sCylEdit_ResultField(iCylEdit_ResultCount, 0) = sLX_Cyl_DGV_Columns(11)
    ' The Q1 row is written for every mode, so in mode 3 it shows the cleared value.
    sCylEdit_ResultField(iCylEdit_ResultCount, 1) = Math.Round(dLuftverbrauch_Q1_mm3 / Val(sUnit_Q(iUnit_Q_Index, 5)), iDec).ToString
    sCylEdit_ResultField(iCylEdit_ResultCount, 2) = sUnitString(0)

    ' Only double-acting mode adds separate Q2 and Q12 rows.
    If sCylEdit_JALVERA_TypNr(2) = "2" Then

      'Ergebnistabelle: Kompressionsluftbedarf Q2 mm³/min
      iCylEdit_ResultCount = iCylEdit_ResultCount + 1
      sCylEdit_ResultField(iCylEdit_ResultCount, 0) = sLX_Cyl_DGV_Columns(12)
      sCylEdit_ResultField(iCylEdit_ResultCount, 1) = Math.Round(dLuftverbrauch_Q2_mm3 / Val(sUnit_Q(iUnit_Q_Index, 5)), iDec).ToString
      sCylEdit_ResultField(iCylEdit_ResultCount, 2) = sUnitString(0)

      'Ergebnistabelle: Kompressionsluftbedarf Q12 mm³/min
      iCylEdit_ResultCount = iCylEdit_ResultCount + 1
      sCylEdit_ResultField(iCylEdit_ResultCount, 0) = sLX_Cyl_DGV_Columns(13)
      sCylEdit_ResultField(iCylEdit_ResultCount, 1) = Math.Round(dLuftverbrauch_Q12_mm3 / Val(sUnit_Q(iUnit_Q_Index, 5)), iDec).ToString
      ' Sums use the label in column 4 of the flow-unit row, not the split volume part used above.
      sCylEdit_ResultField(iCylEdit_ResultCount, 2) = sUnit_Q(iUnit_Q_Index, 4)
    End If

    'Gesamtluftbedarf
    iCylEdit_ResultCount = iCylEdit_ResultCount + 1
    sCylEdit_ResultField(iCylEdit_ResultCount, 0) = sLX_Cyl_DGV_Columns(14)
    sCylEdit_ResultField(iCylEdit_ResultCount, 1) = Math.Round(dLuftverbrauch_Q12ges_mm3 / Val(sUnit_Q(iUnit_Q_Index, 5)), iDec).ToString
    sCylEdit_ResultField(iCylEdit_ResultCount, 2) = sUnit_Q(iUnit_Q_Index, 4)

    'Ergebnistabelle: Ergebnis der Kompressionsluftvolumen mm³ pro Minute
    iCylEdit_ResultCount = iCylEdit_ResultCount + 1
    sCylEdit_ResultField(iCylEdit_ResultCount, 0) = sLX_Cyl_DGV_Columns(15)
    ' Unlike the volume rows, this rate is multiplied by column 2 of the flow-unit row and
    ' labelled from ULabel_Q.
    sCylEdit_ResultField(iCylEdit_ResultCount, 1) = Math.Round(dLuftverbrauch_Zyklus_mm3_pro_min * Val(sUnit_Q(iUnit_Q_Index, 2)), iDec).ToString
    sCylEdit_ResultField(iCylEdit_ResultCount, 2) = ULabel_Q.Text

    ' All result rows are written before these calls, so they see the complete table for this run.
    Fill_DG_Results()
    Show_Q()
    btn_Accept.Enabled = True

    If iCylShowMode = 0 Then
      ' Defaults fill blank fields: manufacturer "-" and type as bore and stroke, for example
      ' "50-100".
      If Trim(TextBox_Input_ChoiceHerst.Text) = "" Then TextBox_Input_ChoiceHerst.Text = "-"
      If Trim(TextBox_Input_ChoiceType.Text) = "" Then TextBox_Input_ChoiceType.Text = dDurchmesser3.ToString & "-" & dHub.ToString
      SB_Manager()
    End If


    ' Prevents falling through into the error block after a successful run.
    Exit Sub

ExitCalc:
    ' Each code focuses and selects the field that caused it. Codes 17 to 20 append dGrenzwert,
    ' rounded to four places, in mm.
    Select Case iCylEdit_InputError
      ' Nothing after the GoTo ran, so no result rows were written and btn_Accept was not enabled
      ' by this call.
      Case 1
        TextBox_Input_Stck.Focus()
        TextBox_Input_Stck.SelectAll()
        MsgBox(sLX_MSG(73, 2), MsgBoxStyle.Critical, sLX_MSG(73, 1))

      Case 2
        TextBox_Input_Druck.Focus()
        TextBox_Input_Druck.SelectAll()
        MsgBox(sLX_MSG(71, 2), MsgBoxStyle.Critical, sLX_MSG(71, 1))

      Case 3
        TextBox_Input_Fr.Focus()
        TextBox_Input_Fr.SelectAll()
        MsgBox(sLX_MSG(72, 2), MsgBoxStyle.Critical, sLX_MSG(72, 1))

      Case 4
        TextBox_Input_Hub.Focus()
        TextBox_Input_Hub.SelectAll()
        ' Code 4 has a separate message for swivel motors, where the stroke box holds the angle.
        Select Case sCylEdit_JALVERA_TypNr(0)
          Case "5"
            MsgBox(sLX_MSG(90, 2), MsgBoxStyle.Critical, sLX_MSG(90, 1))
          Case Else
            MsgBox(sLX_MSG(74, 2), MsgBoxStyle.Critical, sLX_MSG(74, 1))
        End Select

      Case 5
        TextBox_Input_Kolben.Focus()
        TextBox_Input_Kolben.SelectAll()
        MsgBox(sLX_MSG(75, 2), MsgBoxStyle.Critical, sLX_MSG(75, 1))

      Case 6
        TextBox_Input_Kolben2.Focus()
        TextBox_Input_Kolben2.SelectAll()
        MsgBox(sLX_MSG(75, 2), MsgBoxStyle.Critical, sLX_MSG(75, 1))

      Case 7
        TextBox_Input_KS1_Links.Focus()
        TextBox_Input_KS1_Links.SelectAll()
        MsgBox(sLX_MSG(76, 2), MsgBoxStyle.Critical, sLX_MSG(76, 1))

      Case 8
        TextBox_Input_KS2_Links.Focus()
        TextBox_Input_KS2_Links.SelectAll()
        MsgBox(sLX_MSG(76, 2), MsgBoxStyle.Critical, sLX_MSG(76, 1))

      Case 9
        TextBox_Input_KS1_Rechts.Focus()
        TextBox_Input_KS1_Rechts.SelectAll()
        MsgBox(sLX_MSG(76, 2), MsgBoxStyle.Critical, sLX_MSG(76, 1))

      Case 10
        TextBox_Input_KS2_Rechts.Focus()
        TextBox_Input_KS2_Rechts.SelectAll()
        MsgBox(sLX_MSG(76, 2), MsgBoxStyle.Critical, sLX_MSG(76, 1))

      Case 11
        TextBox_Input_KS1_Rechts.Focus()
        TextBox_Input_KS1_Rechts.SelectAll()
        MsgBox(sLX_MSG(77, 2), MsgBoxStyle.Critical, sLX_MSG(77, 1))

      Case 12
        TextBox_Input_KS2_Rechts.Focus()
        TextBox_Input_KS2_Rechts.SelectAll()
        MsgBox(sLX_MSG(77, 2), MsgBoxStyle.Critical, sLX_MSG(77, 1))

      Case 13
        TextBox_Input_KS1_Links.Focus()
        TextBox_Input_KS1_Links.SelectAll()
        MsgBox(sLX_MSG(77, 2), MsgBoxStyle.Critical, sLX_MSG(77, 1))

      Case 14
        TextBox_Input_KS2_Links.Focus()
        TextBox_Input_KS2_Links.SelectAll()
        MsgBox(sLX_MSG(77, 2), MsgBoxStyle.Critical, sLX_MSG(77, 1))

      Case 15
        TextBox_Input_KS1_Rechts.Focus()
        TextBox_Input_KS1_Rechts.SelectAll()
        MsgBox(sLX_MSG(78, 2), MsgBoxStyle.Critical, sLX_MSG(78, 1))

      Case 16
        TextBox_Input_KS1_Links.Focus()
        TextBox_Input_KS1_Links.SelectAll()
        MsgBox(sLX_MSG(78, 2), MsgBoxStyle.Critical, sLX_MSG(78, 1))

      Case 17
        TextBox_Input_KS1_Rechts.Focus()
        TextBox_Input_KS1_Rechts.SelectAll()
        ' Codes 17 and 18 share message 79 and differ only in the box they focus.
        MsgBox(sLX_MSG(79, 2) & vbNewLine & sLX_MSG(79, 3) & Math.Round(dGrenzwert, 4).ToString & "mm", MsgBoxStyle.Critical, sLX_MSG(79, 1))

      Case 18
        TextBox_Input_KS1_Links.Focus()
        TextBox_Input_KS1_Links.SelectAll()
        MsgBox(sLX_MSG(79, 2) & vbNewLine & sLX_MSG(79, 3) & Math.Round(dGrenzwert, 4).ToString & "mm", MsgBoxStyle.Critical, sLX_MSG(79, 1))

      Case 19
        TextBox_Input_KS1_Rechts.Focus()
        TextBox_Input_KS1_Rechts.SelectAll()
        MsgBox(sLX_MSG(80, 2) & vbNewLine & sLX_MSG(80, 3) & Math.Round(dGrenzwert, 4).ToString & "mm", MsgBoxStyle.Critical, sLX_MSG(80, 1))

      Case 20
        TextBox_Input_KS1_Links.Focus()
        TextBox_Input_KS1_Links.SelectAll()
        MsgBox(sLX_MSG(80, 2) & vbNewLine & sLX_MSG(80, 3) & Math.Round(dGrenzwert, 4).ToString & "mm", MsgBoxStyle.Critical, sLX_MSG(80, 1))

      ' Code 21 focuses the right rod box because for swivel motors it holds the volume per
      ' degree.
      Case 21
        TextBox_Input_KS1_Rechts.Focus()
        TextBox_Input_KS1_Rechts.SelectAll()
        MsgBox(sLX_MSG(92, 2), MsgBoxStyle.Critical, sLX_MSG(92, 1))

      ' Code 22 comes from the 360° angle limit and focuses the stroke box that carries the angle.
      Case 22
        TextBox_Input_Hub.Focus()
        TextBox_Input_Hub.SelectAll()
        MsgBox(sLX_MSG(91, 2), MsgBoxStyle.Critical, sLX_MSG(91, 1))

    End Select
  End Sub

End Class
