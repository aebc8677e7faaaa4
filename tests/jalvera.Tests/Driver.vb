Imports System.Reflection

<Assembly: Apartment(Threading.ApartmentState.STA)>
<Assembly: NonParallelizable>

''' <summary>
''' Starts the program's main window as My.Application does and answers the modal windows (message
''' boxes, dialogs) that a job opens, so that a test can run a job from the menus and buttons.
''' </summary>
Public Module Driver

    ''' <summary>The user's data folder of the program (sAppDataFolder\PneumaCalc).</summary>
    Public ReadOnly Property UserData As String
        Get
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "LORMELIN", "PneumaCalc")
        End Get
    End Property

    ''' <summary>Caption and text of every message box that OnNextModal answered.</summary>
    Public ReadOnly Messages As New List(Of String)

    Private ReadOnly Handlers As New Queue(Of Action(Of Form))
    Private ReadOnly Handled As New HashSet(Of Form)
    Private WithEvents Ticker As New Timer With {.Interval = 30}
    Private Unanswered As Date = Date.MaxValue

    Public ReadOnly Property Main As frm_jalvera_main
        Get
            Return Global.jalvera.My.MyProject.Forms.frm_jalvera_main
        End Get
    End Property

    ''' <summary>
    ''' Closes every window of an earlier test and opens the main window, which runs the start.
    ''' A fresh start has no user data folder yet.
    ''' </summary>
    Public Function StartProgram(Optional ByVal bFresh As Boolean = True) As frm_jalvera_main
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            f.Dispose()
        Next
        ' The closed windows are let go and finalized before the next start: libgdiplus crashes
        ' now and then (a double free in GdipDeleteFont) when the finalizer thread deletes fonts
        ' while the UI thread makes new ones.
        Global.jalvera.My.MyProject.Forms.frm_jalvera_main = Nothing
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Handlers.Clear()
        Messages.Clear()
        Suggested.Clear()
        Ticker.Start()
        If bFresh AndAlso Directory.Exists(UserData) Then Directory.Delete(UserData, True)
        ' the intro at the start closes on a click
        OnNextModal(Sub(f) f.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty}))
        Main.Show()
        Application.DoEvents()
        Return Main
    End Function

    ''' <summary>Queues what to do with the next modal window that opens.</summary>
    Public Sub OnNextModal(ByVal handler As Action(Of Form))
        Handlers.Enqueue(handler)
        Ticker.Start()
    End Sub

    ''' <summary>Queues the answer to the next message box and records its caption and text.</summary>
    Public Sub AnswerMessage(Optional ByVal answer As DialogResult = DialogResult.OK)
        OnNextModal(Sub(f)
                        Dim fText As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        Messages.Add(f.Text & ": " & CStr(fText.GetValue(f)))
                        f.DialogResult = answer
                    End Sub)
    End Sub

    ''' <summary>The file names that the answered file dialogs suggested.</summary>
    Public ReadOnly Suggested As New List(Of String)

    ''' <summary>
    ''' Queues the answer to the next file dialog: types the file name (keeps the suggested one when
    ''' it is empty) and presses Save or Open, or presses Cancel when the name is Nothing.
    ''' </summary>
    Public Sub AnswerFileDialog(ByVal sFile As String)
        OnNextModal(Sub(d)
                        Dim cbo As ComboBox = d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                        Suggested.Add(cbo.Text)
                        If sFile <> "" Then cbo.Text = sFile
                        d.Controls.OfType(Of Button)().First(Function(b) If(sFile Is Nothing, b.Text = "Cancel", b.Text = "Save" OrElse b.Text = "Open")).PerformClick()
                    End Sub)
    End Sub

    ''' <summary>True when every queued modal window has been answered.</summary>
    Public ReadOnly Property AllAnswered As Boolean
        Get
            Return Handlers.Count = 0
        End Get
    End Property

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        ' The newest window first: a message box that a dialog shows while it loads comes before it.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse()
            If f.Modal AndAlso f.Visible AndAlso Not Handled.Contains(f) Then
                Dim answer As Action(Of Form) = Sub(w) w.DialogResult = DialogResult.Cancel
                If Handlers.Count = 0 Then
                    ' A window that no step waits for is closed after a while, so that the test
                    ' fails instead of hanging.
                    If Unanswered = Date.MaxValue Then Unanswered = Now
                    If Now < Unanswered.AddSeconds(2) Then Exit Sub
                    Messages.Add("unanswered: " & f.Text)
                Else
                    answer = Handlers.Dequeue()
                End If
                Unanswered = Date.MaxValue
                Handled.Add(f)
                ' A dialog's default instance may be shown again before the next tick.
                AddHandler f.VisibleChanged, Sub(o, ev) If Not f.Visible Then Handled.Remove(f)
                ' The answer runs from the message loop, not inside this tick, so that the timer
                ' goes on ticking for the windows that the answer opens.
                f.BeginInvoke(New Action(Sub() Answer_Run(answer, f)))
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Answer_Run(ByVal answer As Action(Of Form), ByVal f As Form)
        Try
            answer(f)
        Catch ex As Exception
            ' An answer that fails closes the window, so that the test goes on and fails.
            Messages.Add("answer failed: " & ex.ToString)
            f.Close()
        End Try
    End Sub

    ''' <summary>Lets the message loop run until the condition holds or the time is up.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal iMilliseconds As Integer = 5000)
        Dim t As Date = Now.AddMilliseconds(iMilliseconds)
        Do Until condition() OrElse Now > t
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Function FindControl(Of T As Control)(ByVal parent As Control, ByVal sName As String) As T
        Return CType(parent.Controls.Find(sName, True)(0), T)
    End Function

    ''' <summary>
    ''' Writes a project file in the V2 layout; each record gives fields 1 to 22 (field 0, the
    ''' record number, is added).
    ''' </summary>
    Public Function WriteProject(ByVal sName As String, ByVal records As IList(Of String())) As String
        Dim sFile As String = Path.Combine(Path.GetTempPath(), sName)
        Dim sb As New Text.StringBuilder
        sb.Append("jalvera project file" & vbTab & "V2" & vbCrLf)
        For i As Integer = 1 To 6
            sb.Append("pd_" & i & ":" & vbTab & "Beschreibung " & i & vbCrLf)
        Next
        sb.Append("jalvera_count:" & vbTab & records.Count & vbCrLf)
        For i As Integer = 0 To records.Count - 1
            sb.Append((i + 1).ToString & vbTab & String.Join(vbTab, records(i)) & vbCrLf)
        Next
        File.WriteAllText(sFile, sb.ToString())
        Return sFile
    End Function

    ''' <summary>
    ''' A catalogue record of the sample type 1 (Muster DZN, bore 50, rod 20): 2 cylinders, 100 mm
    ''' stroke, 6 bar, 10 cycles a minute. Per cylinder and cycle Q12 = (A1 + A2) * 100 * 7 mm³.
    ''' </summary>
    Public Function DoubleActingRecord(ByVal sPos As String) As String()
        Return {sPos, "2", "1", "3", "50", "", "20", "", "20", "", "100", "Muster", "DZN-50-100", "11211", "6", "10", "1",
                "2528982.09", "5057964.18", "25289820.9", "50579641.8", "Test"}
    End Function

End Module
