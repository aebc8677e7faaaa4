''' <summary>
''' Cylinder records: the cylinder dialog in catalogue and user mode, its calculation against hand
''' computations, input errors, units, and edit, copy and delete in the main window.
''' </summary>
<TestFixture>
Public Class CylinderTests

    ' π/4 · d² for the sample sizes
    Private Const A32 As Double = 804.247719318987, A12 As Double = 113.097335529233
    Private Const A50 As Double = 1963.49540849362, A20 As Double = 314.159265358979

    ''' <summary>Opens the cylinder dialog with the item and runs the steps on it.</summary>
    Private Shared Sub InDialog(ByVal item As ToolStripItem, ByVal steps As Action(Of frm_jalvera_cyledit))
        ' The handler is queued before the click, since PerformClick blocks in the dialog's modal
        ' loop and the Driver's timer hands the handler to the next modal window that shows. If
        ' another modal window comes first, the cast fails, the window is closed and the failure
        ' goes into Messages.
        OnNextModal(Sub(d) steps(CType(d, frm_jalvera_cyledit)))
        ' This returns only after the dialog has closed, so by the next line the steps have run.
        item.PerformClick()
        ' This holds only when every queued answer was used, including AnswerMessage answers that
        ' the steps queued. A message box that the steps expect but that never opens leaves its
        ' answer queued and fails here.
        Assert.That(AllAnswered, "the cylinder dialog opened")
    End Sub

    ''' <summary>The results grid as name -> value.</summary>
    Private Shared Function Results(ByVal d As frm_jalvera_cyledit) As Dictionary(Of String, Double)
        ' Rows with the same name in column 0 overwrite each other, so the last one wins.
        Dim r As New Dictionary(Of String, Double)
        For Each row As DataGridViewRow In d.DataGridView_Results.Rows
            ' Val reads the leading number with '.' as the decimal point in any culture and
            ' ignores text after it. A cell without a number gives 0.
            r(CStr(row.Cells(0).Value)) = Val(row.Cells(1).Value)
        Next
        Return r
    End Function

    ''' <summary>
    ''' The size is set after the type, and the tests read index iSize against the sizes listed for
    ''' that type. Index 0 of "Muster - DZN" is the bore 32 that the first test expects.
    ''' </summary>
    Private Shared Sub PickType(ByVal d As frm_jalvera_cyledit, ByVal sStart As String, ByVal iSize As Integer)
        Dim items As List(Of String) = d.ComboBox_Input_Choice.Items.Cast(Of String)().ToList()
        ' The first entry that starts with sStart is used. When none matches, FindIndex gives -1
        ' and the combo box is left with no selection.
        d.ComboBox_Input_Choice.SelectedIndex = items.FindIndex(Function(s) s.StartsWith(sStart))
        d.ComboBox_Input_Kolben.SelectedIndex = iSize
    End Sub

    ''' <summary>Types the inputs and calculates; the catalogue type, when given, is picked after typing.</summary>
    Private Shared Sub Inputs(ByVal d As frm_jalvera_cyledit, ByVal sCount As String, ByVal sPressure As String, ByVal sStroke As String, ByVal sCycles As String,
                              Optional ByVal sType As String = Nothing, Optional ByVal iSize As Integer = 0)
        d.TextBox_Input_Stck.Text = sCount
        d.TextBox_Input_Druck.Text = sPressure
        d.TextBox_Input_Hub.Text = sStroke
        d.TextBox_Input_Zyklen.Text = sCycles
        ' Without sType the dialog keeps its current type and mode, which lets the user-mode test
        ' type its own dimensions.
        If sType IsNot Nothing Then PickType(d, sType, iSize)
        ' Calc fills the results grid, so Results can read it before Accept closes the dialog.
        d.btn_Calc.PerformClick()
    End Sub

    <Test>
    Public Sub Add_CatalogueDoubleActingRound_CalculatesAndAddsTheRecord()
        Dim f = StartProgram()
        Dim r As Dictionary(Of String, Double) = Nothing
        InDialog(f.ts_RecAdd, Sub(d)
                                  ' 2 cylinders, 6 bar, 100 mm stroke, 10 cycles, first size of
                                  ' the sample DZN type (bore 32, rod 12).
                                  Inputs(d, "2", "6", "100", "10", "Muster - DZN", 0)
                                  r = Results(d)
                                  d.btn_Accept.PerformClick()
                              End Sub)

        ' A1 = π/4·32², A2 = A1 − π/4·12², Q12 = (A1 + A2)·stroke·(p + 1) per cycle
        Dim dQ12 As Double = (A32 + A32 - A12) * 100 * 7
        Assert.That(r("Wirksame Kolbenfläche A1 (Vorhub)"), [Is].EqualTo(A32).Within(0.005))
        Assert.That(r("Wirksame Kolbenfläche A2 (Rückhub)"), [Is].EqualTo(A32 - A12).Within(0.005))
        Assert.That(r("Kolbenkraft F1 (Vorhub)"), [Is].EqualTo(A32 * 6 / 10 / 1.1).Within(0.005))
        ' Dividing by 10⁶ turns mm³ into litres.
        Assert.That(r("Luftbedarf Q12 je Zyklus"), [Is].EqualTo(dQ12 / 1000000.0).Within(0.005))
        ' 10 cycles give about 10.47 l per cylinder.
        Assert.That(r("Luftverbrauch je Zylinder"), [Is].EqualTo(dQ12 * 10 / 1000000.0).Within(0.005))

        Assert.That(iDB_Count, [Is].EqualTo(1))
        Assert.That(f.DataGridView_JALVERA.Rows(0).Cells("C12").Value, [Is].EqualTo("DZN-32-100"))
        ' The total covers both cylinders: 2·10.47 ≈ 20.94.
        Assert.That(Val(f.Label_JALVERA_Qges.Text), [Is].EqualTo(2 * dQ12 * 10 / 1000000.0).Within(0.005))
        ' And, not AndAlso, so both parts are evaluated: the project is marked changed and Save is
        ' enabled.
        Assert.That(bProjectChanged And f.ts_SaveFile.Enabled)
    End Sub

    <Test>
    Public Sub Add_CatalogueSingleActingWithSpringAndSwivelDrive()
        Dim f = StartProgram()
        Dim r As Dictionary(Of String, Double) = Nothing
        InDialog(f.ts_RecAdd, Sub(d)
                                  ' Size index 1 of the sample EZF type is bore 20, with a 30 mm
                                  ' stroke.
                                  Inputs(d, "1", "6", "30", "1", "Muster - EZF", 1)
                                  r = Results(d)
                                  d.btn_Accept.PerformClick()
                              End Sub)
        ' bore 20, spring 20 N: only the forward stroke takes air
        Assert.That(r("Kolbenkraft F1 (Vorhub)"), [Is].EqualTo(A20 * 6 / 10 / 1.1 - 20).Within(0.005))
        ' 314.159·30·7 ≈ 65,973 mm³, about 0.066 l per stroke.
        Assert.That(r("Luftbedarf Q1 je Hub (Vorhub)"), [Is].EqualTo(A20 * 30 * 7 / 1000000.0).Within(0.005))
        Assert.That(r.ContainsKey("Luftbedarf Q2 je Hub (Rückhub)"), [Is].False)
        ' Record field 18 keeps the air volume per cycle in mm³, not in litres. Record indices
        ' start at 1.
        Assert.That(Val(sJALVERA(1, 18)), [Is].EqualTo(A20 * 30 * 7).Within(0.01))

        ' The menu item adds a second record the same way as the toolbar button.
        InDialog(f.ms_RecAdd, Sub(d)
                                  Inputs(d, "1", "6", "90", "1", "Muster - SAN", 0)
                                  r = Results(d)
                                  d.btn_Accept.PerformClick()
                              End Sub)
        ' 0.00005 l per degree: V = 0.00005·90·10⁶ mm³ both ways, Q12 = 2·V·(p + 1)
        Assert.That(r("Hubvolumen V1 (Vorhub)"), [Is].EqualTo(0.0045).Within(0.005))
        ' 2·4500·7 = 63,000 mm³ per cycle.
        Assert.That(Val(sJALVERA(2, 18)), [Is].EqualTo(2 * 4500 * 7).Within(0.01))
        Assert.That(sJALVERA(2, 14), [Is].EqualTo("55555"))
        Assert.That(iDB_Count, [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub Add_UserModeWithRadioButtonsAndDimensions()
        Dim f = StartProgram()
        Dim r As Dictionary(Of String, Double) = Nothing
        InDialog(f.ts_RecAdd, Sub(d)
                                  ' In user mode the radio buttons and dimension boxes take the
                                  ' place of the catalogue choice.
                                  d.ts_CylShowUser.PerformClick()
                                  d.RadioButton_KTyp_Rd.Checked = True
                                  d.RadioButton_KS_E.Checked = True
                                  d.RadioButton_wirk_D.Checked = True
                                  d.RadioButton_KS_R.Checked = True
                                  d.TextBox_Input_ChoiceHerst.Text = "Eigenbau"
                                  d.TextBox_Input_Kolben.Text = "50"
                                  d.TextBox_Input_KS1_Rechts.Text = "20"
                                  ' No type is passed, so no catalogue entry is picked and the
                                  ' dialog stays in user mode with bore 50 and rod 20.
                                  Inputs(d, "1", "6", "100", "1")
                                  r = Results(d)
                                  d.btn_Accept.PerformClick()
                              End Sub)
        ' (1963.495 + 1649.336)·100·7 ≈ 2,528,982 mm³, the same per-cycle volume that
        ' DoubleActingRecord stores in field 18.
        Assert.That(r("Luftbedarf Q12 je Zyklus"), [Is].EqualTo((A50 + A50 - A20) * 100 * 7 / 1000000.0).Within(0.005))
        Assert.That(sJALVERA(1, 3), [Is].EqualTo("0"), "a user-defined cylinder has no catalogue type")
        Assert.That(sJALVERA(1, 12), [Is].EqualTo("Eigenbau"))
        ' This equals field 14 of DoubleActingRecord, the sample type 1 record with the same bore
        ' and rod.
        Assert.That(sJALVERA(1, 14), [Is].EqualTo("11211"))
    End Sub

    <Test>
    Public Sub Edit_Copy_DoubleClick_AndDelete()
        Dim f = StartProgram()
        ' Three records with positions 10, 20 and 30, each with 2 cylinders and 10 cycles.
        f.JALVERA_Load(WriteProject("edit.jalvera", {DoubleActingRecord("10"), DoubleActingRecord("20"), DoubleActingRecord("30")}))
        f.DataGridView_JALVERA.CurrentCell = f.DataGridView_JALVERA.Rows(1).Cells(1)
        ' Grid rows count from 0 and records from 1, so row 1 is record 2.
        Assert.That(iDB_Index, [Is].EqualTo(2))

        InDialog(f.ts_RecEdit, Sub(d)
                                   d.TextBox_Input_Stck.Text = "5"
                                   d.btn_Accept.PerformClick()
                               End Sub)
        Assert.That(iDB_Count, [Is].EqualTo(3))
        Assert.That(sJALVERA(2, 2), [Is].EqualTo("5"))
        ' Field 21 is count times field 20 (25,289,820.9 mm³ per cylinder), so 5 cylinders give
        ' about 126,449,104.5.
        Assert.That(Val(sJALVERA(2, 21)), [Is].EqualTo(5 * 25289820.9).Within(10), "the record is recalculated")

        ' the edited record stays the current one
        InDialog(f.ms_RecCopy, Sub(d) d.btn_Accept.PerformClick())
        ' The copy is appended as record 4, keeps the edited count and is numbered in field 0.
        Assert.That(iDB_Count, [Is].EqualTo(4))
        Assert.That(sJALVERA(4, 2), [Is].EqualTo("5"))
        Assert.That(sJALVERA(4, 0), [Is].EqualTo("4"))

        ' the added record is the only selected row and the one that edit opens
        InDialog(f.ts_RecAdd, Sub(d)
                                  Inputs(d, "1", "6", "100", "10", "Muster - DZN", 0)
                                  d.btn_Accept.PerformClick()
                              End Sub)
        ' With more than one selected row, the record that later edits and deletes act on would be
        ' unclear.
        Assert.That(f.DataGridView_JALVERA.SelectedRows.Count, [Is].EqualTo(1))
        Dim sPos As String = ""
        ' Exit closes the dialog without changes, so only the position is read.
        Dim readPos As Action(Of Form) = Sub(d)
                                             sPos = CType(d, frm_jalvera_cyledit).TextBox_Input_Pos.Text
                                             CType(d, frm_jalvera_cyledit).btn_Exit.PerformClick()
                                         End Sub
        OnNextModal(readPos)
        f.ts_RecEdit.PerformClick()
        ' The added record is record 5, and edit opens it rather than the copy.
        Assert.That(sPos, [Is].EqualTo("05"))

        OnNextModal(readPos)
        ' CurrentCell is moved to row 0 as well, so the current record matches the double-clicked
        ' cell.
        f.DataGridView_JALVERA.CurrentCell = f.DataGridView_JALVERA.Rows(0).Cells(1)
        ' The handler is private, so it is called through reflection with the event arguments for
        ' column 1, row 0.
        f.GetType().GetMethod("DataGridView_JALVERA_CellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(f, {f.DataGridView_JALVERA, New DataGridViewCellEventArgs(1, 0)})
        Assert.That(sPos, [Is].EqualTo("10"))

        f.DataGridView_JALVERA.CurrentCell = f.DataGridView_JALVERA.Rows(1).Cells(1)
        f.ts_RecDel.PerformClick()
        Assert.That(iDB_Count, [Is].EqualTo(4))
        ' Before the delete the positions were 10, 20, 30, 20 (copy), 05. Removing record 2 leaves
        ' the order shown.
        Assert.That({sJALVERA(1, 1), sJALVERA(2, 1), sJALVERA(3, 1), sJALVERA(4, 1)}, [Is].EqualTo({"10", "30", "20", "05"}))
        ' The remaining records are numbered 1 to 4 again, with no gap.
        Assert.That({sJALVERA(1, 0), sJALVERA(2, 0), sJALVERA(3, 0), sJALVERA(4, 0)}, [Is].EqualTo({"1", "2", "3", "4"}))
        Assert.That(f.DataGridView_JALVERA.Rows.Count, [Is].EqualTo(4))

        ' after deleting record 3, record 2 is the only selected row and the next delete removes it
        f.DataGridView_JALVERA.CurrentCell = f.DataGridView_JALVERA.Rows(2).Cells(1)
        ' Row 2 now holds the copy with position 20.
        f.ts_RecDel.PerformClick()
        Assert.That(iDB_Index, [Is].EqualTo(2))
        Assert.That(f.DataGridView_JALVERA.SelectedRows.Count, [Is].EqualTo(1))
        ' This removes record 2 (position 30), leaving positions 10 and 05.
        f.ts_RecDel.PerformClick()
        Assert.That({sJALVERA(1, 1), sJALVERA(2, 1)}, [Is].EqualTo({"10", "05"}))
    End Sub

    <Test>
    Public Sub InputErrors_ShowTheirMessageAndAcceptAddsNothing()
        Dim f = StartProgram()
        InDialog(f.ts_RecAdd, Sub(d)
                                  ' Each case sets one of count, pressure and stroke to 0. The
                                  ' answer is queued before Accept, whose check shows the message
                                  ' box.
                                  For Each c In {({"0", "6", "100", "10"}), ({"1", "0", "100", "10"}), ({"1", "6", "0", "10"})}
                                      AnswerMessage()
                                      d.TextBox_Input_Stck.Text = c(0)
                                      d.TextBox_Input_Druck.Text = c(1)
                                      d.TextBox_Input_Hub.Text = c(2)
                                      d.btn_Accept.PerformClick()
                                  Next
                                  d.TextBox_Input_Hub.Text = "100"
                                  AnswerMessage()
                                  ' A friction share of 100 % is refused. The share is set back to
                                  ' 10 so the later checks reach the piston.
                                  d.TextBox_Input_Fr.Text = "100"
                                  d.btn_Accept.PerformClick()
                                  d.TextBox_Input_Fr.Text = "10"

                                  d.ts_CylShowUser.PerformClick()
                                  AnswerMessage()
                                  d.TextBox_Input_Kolben.Text = "0"
                                  d.btn_Accept.PerformClick()
                                  AnswerMessage()
                                  d.TextBox_Input_Kolben.Text = "20"
                                  ' A rod of 25 in a bore of 20 is refused.
                                  d.TextBox_Input_KS1_Rechts.Text = "25"
                                  d.btn_Accept.PerformClick()
                                  d.btn_Exit.PerformClick()
                              End Sub)
        ' Each recorded message is "caption: text", so the text starts 2 characters after ": ". An
        ' extra or unanswered message would be added to the list and break the equality.
        Assert.That(Messages.Select(Function(m) m.Substring(m.IndexOf(": ") + 2)), [Is].EqualTo({
            "Die Stückzahl muss mindestens 1 sein.", "Der Druck darf nicht 0 sein.", "Der Hub darf nicht 0 sein.",
            "Der Anteil der Reibungskraft muss kleiner als 100 % sein.", "Das Kolbenmaß darf nicht 0 sein.",
            "Die Kolbenstange darf nicht größer als der Kolben sein."}))
        Assert.That(iDB_Count, [Is].EqualTo(0))
        ' Refused inputs leave the project unchanged.
        Assert.That(bProjectChanged, [Is].False)
    End Sub

    <Test>
    Public Sub InputErrors_OfRodShapesAndOfTheSwivelDrive()
        Dim f = StartProgram()
        Dim bOpened As Boolean
        ' InDialog is not used here: two answers are queued per case but a case may show only one
        ' message, so AllAnswered may stay false. Opening is checked through bOpened instead.
        OnNextModal(Sub(w)
                                  Dim d = CType(w, frm_jalvera_cyledit)
                                  bOpened = True
                                  d.ts_CylShowUser.PerformClick()
                                  d.RadioButton_KTyp_Rd.Checked = True
                                  d.TextBox_Input_Kolben.Text = "50"
                                  d.TextBox_Input_KS1_Links.Text = "20"
                                  ' a changed radio button calculates at once, so a case may show its message twice
                                  For Each c In {({"R", "0"}), ({"Q", "40"}), ({"Hex", "45"})}
                                      AnswerMessage()
                                      AnswerMessage()
                                      d.TextBox_Input_KS1_Rechts.Text = c(1)
                                      ' The radio button is found by name: round (R), square (Q)
                                      ' or hexagonal (Hex).
                                      CType(d.Controls.Find("RadioButton_KS_" & c(0), True)(0), RadioButton).Checked = True
                                      ' Round 0 is refused, and so is square 40, since its
                                      ' diagonal 40·√2 ≈ 56.6 exceeds the bore 50. The expected
                                      ' hexagon text gives 50·cos(π/6) ≈ 43.3013 mm.
                                      d.btn_Accept.PerformClick()
                                  Next
                                  ' For the swivel drive, the KS1_Rechts box takes the volume per
                                  ' degree and the stroke box the angle. The cases are angle 0,
                                  ' angle 360 and volume 0.
                                  For Each c In {({"0.0001", "0"}), ({"0.0001", "360"}), ({"0", "90"})}
                                      AnswerMessage()
                                      AnswerMessage()
                                      d.TextBox_Input_KS1_Rechts.Text = c(0)
                                      d.TextBox_Input_Hub.Text = c(1)
                                      ' Checking a radio button that is already checked changes
                                      ' nothing, which is why a later case may show its message
                                      ' only once.
                                      d.RadioButton_KTyp_Schwenk.Checked = True
                                      d.btn_Accept.PerformClick()
                                  Next
                                  d.btn_Exit.PerformClick()
                              End Sub)
        f.ts_RecAdd.PerformClick()
        Assert.That(bOpened)
        ' Distinct drops the repeats caused by calculating twice.
        Assert.That(Messages.Select(Function(m) m.Substring(m.IndexOf(": ") + 2)).Distinct(), [Is].EqualTo({
            "Das Maß der Kolbenstange darf nicht 0 sein.", "Die Diagonale der Kolbenstange ist größer als der Kolben.",
            "Die sechseckige Kolbenstange passt nicht in den Kolben." & vbCrLf & "Eckmaß der Kolbenstange: " & Math.Round(50 * Math.Cos(Math.PI / 6), 4) & "mm",
            "Der Schwenkwinkel darf nicht 0 sein.", "Der Schwenkwinkel muss kleiner als 360° sein.", "Das Volumen je Grad darf nicht 0 sein."}))
        Assert.That(iDB_Count, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub CatalogueLimits_InformAndStillCalculate()
        Dim f = StartProgram()
        Dim r As Dictionary(Of String, Double) = Nothing
        InDialog(f.ts_RecAdd, Sub(d)
                                  AnswerMessage()
                                  ' Two answers are queued, one for each limit message, in the
                                  ' order stroke, then pressure.
                                  AnswerMessage()
                                  Inputs(d, "1", "12", "600", "1", "Muster - DZN", 0)
                                  r = Results(d)
                                  ' Exit adds no record; only the limit messages and the results
                                  ' are checked.
                                  d.btn_Exit.PerformClick()
                              End Sub)
        Assert.That(Messages(0), Does.Contain("600 mm überschreitet den größten Hub dieser Baugröße (500 mm)"))
        Assert.That(Messages(1), Does.Contain("12 bar überschreitet den größten Betriebsdruck dieser Baugröße (10 bar)"))
        ' The factor 13 is 12 bar plus 1: 1495.398·600·13 ≈ 11,664,104 mm³, about 11.66 l, so the
        ' limits only inform.
        Assert.That(r("Luftbedarf Q12 je Zyklus"), [Is].EqualTo((A32 + A32 - A12) * 600 * 13 / 1000000.0).Within(0.005))
    End Sub

    <Test>
    Public Sub Units_CyclesPerHourAndQUnitFollowToTheMainWindow()
        Dim f = StartProgram()
        Dim rMin, rHour As Dictionary(Of String, Double)
        rMin = Nothing : rHour = Nothing
        InDialog(f.ts_RecAdd, Sub(d)
                                  Inputs(d, "1", "6", "100", "60", "Muster - DZN", 0)
                                  rMin = Results(d)
                                  ' Index 1 is cycles per hour, shown in the grid as "1/h".
                                  d.ComboBox_Unit_C.SelectedIndex = 1
                                  d.btn_Calc.PerformClick()
                                  rHour = Results(d)
                                  ' Index 1 of the Q unit is l/h, which Accept passes on to the
                                  ' main window.
                                  d.ComboBox_Unit_Q.SelectedIndex = 1
                                  d.btn_Accept.PerformClick()
                              End Sub)
        ' 1,046,779 mm³·60 / 10⁶ ≈ 62.81 l per minute.
        Dim dPerMin As Double = (A32 + A32 - A12) * 100 * 7 * 60 / 1000000.0
        Assert.That(rMin("Luftverbrauch je Zylinder"), [Is].EqualTo(dPerMin).Within(0.005))
        Assert.That(rHour("Luftverbrauch je Zylinder"), [Is].EqualTo(dPerMin / 60).Within(0.005), "60 cycles an hour")
        ' Choosing cycles per hour stores "2" in field 17, where DoubleActingRecord has "1".
        Assert.That(sJALVERA(1, 17), [Is].EqualTo("2"))
        Assert.That(f.ComboBox_Unit_Q.SelectedIndex, [Is].EqualTo(1))
        Assert.That(f.ULabel_Q.Text, [Is].EqualTo("l/h"))
        ' 1 cycle a minute takes about 1.047 l, which is 62.81 l/h, numerically the same as
        ' dPerMin.
        Assert.That(Val(f.Label_JALVERA_Qges.Text), [Is].EqualTo(dPerMin).Within(0.005), "1 cycle a minute is 60 l/h")
        Assert.That(f.DataGridView_JALVERA.Rows(0).Cells("C17").Value, [Is].EqualTo("1/h"))

        ' Abbrechen after a unit change: the main window's unit, label and values agree again
        InDialog(f.ts_RecEdit, Sub(d)
                                   d.ComboBox_Unit_Q.SelectedIndex = 0
                                   d.btn_Exit.PerformClick()
                               End Sub)
        ' The main window redisplays its values here, so this checks that the cancelled edit left
        ' the unit and the totals consistent.
        f.ts_DecPlus.PerformClick()
        Assert.That(f.ComboBox_Unit_Q.SelectedIndex, [Is].EqualTo(1))
        Assert.That(f.ULabel_Q.Text, [Is].EqualTo("l/h"))
        Assert.That(Val(f.Label_JALVERA_Qges.Text), [Is].EqualTo(dPerMin).Within(0.005))
    End Sub

End Class
