''' <summary>The three tools, from the main window (values of the marked record) and from the cylinder dialog.</summary>
<TestFixture>
Public Class ToolTests

    ''' <summary>
    ''' Val reads only the leading number of a label's text and ignores any trailing unit, so "59.17
    ''' mm²" gives 59.17; text that does not start with a number gives 0.
    ''' </summary>
    Private Shared Function Num(ByVal l As Label) As Double
        Return Val(l.Text)
    End Function

    ''' <summary>A record with 4 bar, a round rod of 20 mm and a stroke of 250 mm.</summary>
    Private Shared Function MarkedRecord() As frm_jalvera_main
        Dim f = StartProgram()
        Dim rec() As String = DoubleActingRecord("1")
        ' Index 14 carries the pressure and index 10 the stroke; every expectation below is
        ' derived from these two values.
        rec(10) = "250" : rec(14) = "4"
        f.JALVERA_Load(WriteProject("tool.jalvera", {rec}))
        Return f
    End Function

    <Test>
    Public Sub Derf_FromTheMainWindow_UsesTheRecordAndRecomputes()
        Dim f = MarkedRecord()
        Dim a1, d1, d2, a2 As Double
        OnNextModal(Sub(w)
                        Dim t = CType(w, frm_jalvera_tool_derf)
                        t.TextBox_Input2.Text = "1000"
                        ' An Input3 of 10 corresponds to the factor 1.1 in the expected area
                        ' below.
                        t.TextBox_Input3.Text = "10"
                        t.btn_Calc.PerformClick()
                        a1 = Num(t.RLabel_Result2) : d1 = Num(t.RLabel_Result3) : d2 = Num(t.RLabel_Result4)
                        t.TextBox_Input2.Text = "2000"
                        t.btn_Calc.PerformClick()
                        ' Calc is pressed again after Input2 changes, so a2 checks recomputation:
                        ' with twice the force the area doubles to 5500 mm².
                        a2 = Num(t.RLabel_Result2)
                        t.btn_Cancel.PerformClick()
                    End Sub)
        f.ms_Tool_Derf.PerformClick()
        ' 4 bar = 0.4 N/mm²: AKerf = F / P · (1 + Fr), dKerf = √(4·A/π), with the 20 mm rod added
        Dim dA As Double = 1000 / 0.4 * 1.1
        Assert.That(a1, [Is].EqualTo(dA).Within(0.01))
        Assert.That(d1, [Is].EqualTo(Math.Sqrt(4 * dA / Math.PI)).Within(0.01))
        Assert.That(d2, [Is].EqualTo(Math.Sqrt(4 * (dA + Math.PI * 100) / Math.PI)).Within(0.01))
        Assert.That(a2, [Is].EqualTo(2 * dA).Within(0.01))
    End Sub

    <Test>
    Public Sub Knickung_FromTheMainWindow_UsesTheStrokeAndRecomputesOnTheRodShape()
        Dim f = MarkedRecord()
        Dim lk, dR, dQ As Double
        OnNextModal(Sub(w)
                        Dim t = CType(w, frm_jalvera_tool_knickung)
                        t.TextBox_Input1.Text = "1000" : t.TextBox_Input3.Text = "210000" : t.TextBox_Input4.Text = "5"
                        t.btn_Calc.PerformClick()
                        lk = Num(t.RLabel_Result1) : dR = Num(t.RLabel_Result3)
                        ' No Calc click follows, so dQ proves that switching the cross-section
                        ' radio button recomputes the result on its own.
                        t.RadioButton_KS_Q.Checked = True
                        dQ = Num(t.RLabel_Result3)
                        t.btn_Cancel.PerformClick()
                    End Sub)
        f.ts_Tool_Knickung.PerformClick()
        ' lK = 2 · stroke; I = FK·lK²·S / (π²·E) in mm⁴; round d = (64·I/π)^¼, square a = (12·I)^¼
        Dim dI As Double = 1000 * 500 * 500 * 5 / Math.PI ^ 2 / 210000
        Assert.That(lk, [Is].EqualTo(500))
        Assert.That(dR, [Is].EqualTo((64 * dI / Math.PI) ^ 0.25).Within(0.001))
        Assert.That(dQ, [Is].EqualTo((12 * dI) ^ 0.25).Within(0.001))
    End Sub

    <Test>
    Public Sub UnitConv_FromTheMainWindow_ConvertsTheRecordsPressureAndFollowsTheUnits()
        Dim f = MarkedRecord()
        Dim sIn As String = "", dKPa, dPsi As Double
        OnNextModal(Sub(w)
                        Dim t = CType(w, frm_jalvera_tool_unitconv)
                        ' Both fields are read without any Calc click, so the tool must come up
                        ' already filled and converted from the marked record.
                        sIn = t.TextBox_Input.Text
                        dKPa = Num(t.RLabel_Result)
                        t.ComboBox_Unit_Result.SelectedIndex = t.ComboBox_Unit_Result.Items.IndexOf("psi")
                        ' Choosing psi in the result unit list must update the label directly; the
                        ' expectation is 4 divided by 0.0689475729.
                        dPsi = Num(t.RLabel_Result)
                        t.btn_Cancel.PerformClick()
                    End Sub)
        f.ts_Tool_UnitConv.PerformClick()
        Assert.That(sIn, [Is].EqualTo("4"), "the marked record's pressure")
        Assert.That(dKPa, [Is].EqualTo(400))
        Assert.That(dPsi, [Is].EqualTo(4 / 0.0689475729).Within(0.000001))
    End Sub

    <Test>
    Public Sub Tools_FromTheCylinderDialog_TakeTheDialogsValues()
        Dim f = StartProgram()
        Dim sDerfP As String = "", sDerfKS As String = "", sStroke As String = "", sUnitP As String = ""
        OnNextModal(Sub(w)
                        Dim d = CType(w, frm_jalvera_cyledit)
                        d.TextBox_Input_Druck.Text = "7"
                        d.TextBox_Input_Hub.Text = "320"
                        d.btn_Calc.PerformClick()
                        ' Each inner handler is registered just before the click that opens its
                        ' tool, so it catches that tool and not the cylinder dialog itself; each
                        ' handler closes its window so that the following click can run.
                        OnNextModal(Sub(t)
                                        sDerfP = CType(t, frm_jalvera_tool_derf).TextBox_Input1.Text
                                        sDerfKS = CType(t, frm_jalvera_tool_derf).TextBox_Input4.Text
                                        t.Close()
                                    End Sub)
                        d.ms_Tool_Derf.PerformClick()
                        OnNextModal(Sub(t)
                                        sStroke = CType(t, frm_jalvera_tool_knickung).TextBox_Input2.Text
                                        t.Close()
                                    End Sub)
                        d.ts_Tool_Knickung.PerformClick()
                        OnNextModal(Sub(t)
                                        sUnitP = CType(t, frm_jalvera_tool_unitconv).TextBox_Input.Text
                                        t.Close()
                                    End Sub)
                        d.ts_Tool_UnitConv.PerformClick()
                        d.btn_Exit.PerformClick()
                    End Sub)
        f.ts_RecAdd.PerformClick()
        ' The tool values must come from the dialog's own inputs (7 and 320), not from a stored
        ' record; sDerfKS is whatever the dialog's Calc put into the Derf tool.
        Assert.That(iToolStart, [Is].EqualTo(1))
        Assert.That({sDerfP, sDerfKS, sStroke, sUnitP}, [Is].EqualTo({"7", "12", "320", "7"}))
    End Sub

End Class
