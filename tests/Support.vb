Imports System.Threading
Imports Microsoft.Win32
Imports FastShoutDownTimer
Imports P = FastShoutDownTimer.My.MyProject

''' <summary>
''' One fixture for every test, split over several files, so that all the forms live on the
''' one thread whose message queue the tests pump.
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Partial Public Class JobTests
    Shared ReadOnly Dir As String = AppDomain.CurrentDomain.BaseDirectory
    Shared ReadOnly TasksFile As String = Dir & "tasks.dat"
    Const RunKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"
    ''' <summary>A folder of this test's own for the files its tasks work on.</summary>
    Dim Work As String

    <OneTimeSetUp>
    Public Sub StartTray()
        ' Every Windows has the Run key; Mono's registry starts empty (stubs/start.sh does the same).
        Registry.CurrentUser.CreateSubKey(RunKey).Close()
        If IO.File.Exists(TasksFile) Then IO.File.Delete(TasksFile)
        mdlTasks.Tasks = Nothing
        P.Forms.frmTray.Show()
        Pump(300)
    End Sub

    ''' <summary>No tasks, no lock, and the main window opened anew from the tray.</summary>
    <SetUp>
    Public Sub Reset()
        For Each f As Form In OpenForms()
            If Not f Is P.Forms.frmTray Then f.Dispose()
        Next
        mdlTasks.Tasks = Nothing
        If IO.File.Exists(TasksFile) Then IO.File.Delete(TasksFile)
        FastShoutDownTimer.My.Settings.PasswordType = 0
        FastShoutDownTimer.My.Settings.OnStartup = True
        mdlPassword.SetPassword("")
        Work = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString()) & "/"
        IO.Directory.CreateDirectory(Work)
        ReopenMain()
    End Sub

    ''' <summary>Closes the main window and opens it again from the tray, as a new start shows it.</summary>
    Shared Sub ReopenMain()
        P.Forms.frmMain.Close()
        P.Forms.frmTray.mnuShow.PerformClick()
        Pump(100)
    End Sub

    ''' <summary>Writes a file in the test's folder and gives its path.</summary>
    Function MakeFile(ByVal Name As String) As String
        IO.File.WriteAllText(Work & Name, Name)
        Return Work & Name
    End Function

    Shared Function OpenForms() As List(Of Form)
        Return Application.OpenForms.Cast(Of Form).ToList()
    End Function

    Shared Sub Pump(ByVal ms As Integer)
        PumpUntil(Function() False, ms)
    End Sub

    Shared Function PumpUntil(ByVal done As Func(Of Boolean), Optional ByVal ms As Integer = 3000) As Boolean
        Dim sw = Diagnostics.Stopwatch.StartNew()
        Do
            Application.DoEvents()
            If done() Then Return True
            Thread.Sleep(10)
        Loop While sw.ElapsedMilliseconds < ms
        Return done()
    End Function

    ''' <summary>Runs act on the open form that matches, once it shows, from inside any modal loop.</summary>
    Shared Sub WhenShown(Of T As Form)(ByVal act As Action(Of T), Optional ByVal match As Func(Of T, Boolean) = Nothing)
        Dim tmr As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 Dim f = OpenForms().OfType(Of T).FirstOrDefault(Function(x) x.Visible AndAlso (match Is Nothing OrElse match(x)))
                                 If f Is Nothing Then Exit Sub
                                 tmr.Stop()
                                 act(f)
                             End Sub
        tmr.Start()
    End Sub

    ''' <summary>Answers the next message boxes with the given buttons, in turn; the result gets their texts.</summary>
    Shared Function AnswerMessageBox(ByVal ParamArray Buttons() As DialogResult) As List(Of String)
        Dim Seen As New List(Of String)
        Dim Answered As New HashSet(Of Form)
        Dim tmr As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 Dim f = OpenForms().FirstOrDefault(Function(x) x.Visible And x.GetType().Name = "MessageBoxForm" And Not Answered.Contains(x))
                                 If f Is Nothing Then Exit Sub
                                 Answered.Add(f)
                                 Seen.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                                 f.DialogResult = Buttons(Seen.Count - 1)
                                 If Seen.Count = Buttons.Length Then tmr.Stop()
                             End Sub
        tmr.Start()
        Return Seen
    End Function

    ''' <summary>Picks the file in the next open or save dialog.</summary>
    Shared Sub AnswerFileDialog(ByVal Path As String)
        WhenShown(Of Form)(Sub(f)
                               f.Controls.OfType(Of ComboBox).Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = Path
                               f.Controls.OfType(Of Button).First(Function(b) b.Text = "Save" Or b.Text = "Open").PerformClick()
                           End Sub, Function(f) f.GetType().Name = "DialogForm")
    End Sub

    ''' <summary>The text of the newest tray balloon, or Nothing.</summary>
    Shared Function Balloon() As String
        Dim f = OpenForms().LastOrDefault(Function(x) x.Visible And x.GetType().Name = "BalloonWindow")
        Return If(f Is Nothing, Nothing, f.Text)
    End Function

    Shared Function AddTask(ByVal Name As String, ByVal Type As Integer, ByVal WhenDate As Date, ByVal TaskType As Integer, _
                            ByVal ActionType As Integer, ByVal ActionString As String) As Integer
        mdlTasks.AddNewTask(Name, Type, WhenDate, True, False, False, "", False, "", 0, TaskType, ActionType, ActionString)
        Return mdlTasks.Tasks.Length - 1
    End Function
End Class
