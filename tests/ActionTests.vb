Imports System.Threading
Imports FastShoutDownTimer
Imports P = FastShoutDownTimer.My.MyProject

Partial Public Class JobTests
    ''' <summary>
    ''' The task copies a fresh source file to Name.txt in the test folder (task type 4, action 0),
    ''' so Ran can later tell whether it ran.
    ''' </summary>
    Function CopyTask(ByVal Name As String, ByVal Type As Integer, ByVal WhenDate As Date) As Integer
        Return AddTask(Name, Type, WhenDate, 4, 0, MakeFile(Name & ".src") & "|" & Work & Name & ".txt")
    End Function

    Function Ran(ByVal Name As String) As Boolean
        Return IO.File.Exists(Work & Name & ".txt")
    End Function

    <Test>
    Public Sub Scheduler_RunsDueDatedAndDailyTasksInTheirMinute()
        ' Tasks dated Now are expected to fall due in the current minute. Near the end of a
        ' minute, the test waits six seconds so the tasks are created at the start of the next
        ' one.
        If Date.Now.Second > 55 Then Thread.Sleep(6000)
        Dim Once = CopyTask("once", 0, Date.Now)
        ' With One_Time set, running the task should disable it. The last two asserts check this
        ' in memory and in the file.
        mdlTasks.Tasks(Once).One_Time = True
        ' A daily task (type 2) dated three days back should still run at today's time of day.
        CopyTask("daily", 2, Date.Now.AddDays(-3))
        CopyTask("tomorrow", 0, Date.Now.AddDays(1))
        Dim Off = CopyTask("off", 0, Date.Now)
        mdlTasks.Tasks(Off).Enabled = False
        ' The scheduler timer is sped up to 100 ms so it ticks many times within PumpUntil's 3 s.
        ' The Finally block puts back the 60 s interval so later tests see the normal scheduler.
        P.Forms.frmTray.tmrTasks.Interval = 100
        Try
            Assert.IsTrue(PumpUntil(Function() Ran("once") And Ran("daily")))
        Finally
            P.Forms.frmTray.tmrTasks.Interval = 60000
        End Try
        Assert.IsFalse(Ran("tomorrow") Or Ran("off"))
        Assert.IsFalse(mdlTasks.Tasks(Once).Enabled)
        ' Dropping the in-memory tasks and reading the file again shows that the one-time disable
        ' was also saved.
        mdlTasks.Tasks = Nothing
        mdlTasks.ReadTasks()
        Assert.IsFalse(mdlTasks.Tasks(Once).Enabled)
    End Sub

    <Test>
    Public Sub ComputerTasks_AskWindowsToShutDownRestartAndLogOff()
        Dim Log = Work & "exitwindows.log"
        ' Each ExitWindowsEx call is expected to append a line with its flags to the file named by
        ' this variable.
        Environment.SetEnvironmentVariable("EXITWINDOWS_LOG", Log)
        For Action = 0 To 2
            ' Task type 3 is created with Action 0, 1 and 2, which the expected log maps to
            ' shutdown, restart and logoff, in that order.
            mdlTasks.RunTask(AddTask("PC" & Action, 3, Date.Now, 0, Action, ""))
        Next
        CollectionAssert.AreEqual({"shutdown flags=0x9", "restart flags=0x2", "logoff flags=0x0"}, IO.File.ReadAllLines(Log))
        ' No balloon means ExitWindows raised no error for any of the three.
        Assert.IsNull(Balloon())
    End Sub

    <Test>
    Public Sub CloseProgramTask_EndsTheRunningProgram()
        ' Copying sleep under a name no other process uses lets the close-program task (type 2)
        ' match only this process.
        IO.File.Copy("/bin/sleep", Work & "uyuyan")
        Diagnostics.Process.Start("chmod", "+x " & Work & "uyuyan").WaitForExit()
        Dim Sleeper = Diagnostics.Process.Start(Work & "uyuyan", "60")
        mdlTasks.RunTask(AddTask("Kapat", 3, Date.Now, 2, 0, "uyuyan"))
        Assert.IsTrue(Sleeper.WaitForExit(3000))
    End Sub

    <Test>
    Public Sub MessageTasks_ShowABalloonOrAMessageBox()
        ' Action 0 of type 3 shows its text in a balloon. The message box for action 1 is modal,
        ' so the answer is armed before RunTask.
        mdlTasks.RunTask(AddTask("Balon", 3, Date.Now, 3, 0, "Toplantı var"))
        Assert.AreEqual("Toplantı var", Balloon())
        Dim Shown = AnswerMessageBox(DialogResult.OK)
        mdlTasks.RunTask(AddTask("Kutu", 3, Date.Now, 3, 1, "Ara ver"))
        CollectionAssert.AreEqual({"Ara ver"}, Shown)
    End Sub

    <Test>
    Public Sub FileTasks_CopyRenameAndDeleteTheStoredPaths()
        Dim Source = MakeFile("a.txt")
        ' The copy, rename and delete steps leave a.txt copied to b.txt, b.txt renamed to the bare
        ' name c.txt, and the source deleted, so only c.txt remains.
        mdlTasks.RunTask(AddTask("Kopyala", 3, Date.Now, 4, 0, Source & "|" & Work & "b.txt"))
        mdlTasks.RunTask(AddTask("Adlandır", 3, Date.Now, 4, 1, Work & "b.txt|c.txt"))
        mdlTasks.RunTask(AddTask("Sil", 3, Date.Now, 4, 2, Source))
        CollectionAssert.AreEqual({"c.txt"}, IO.Directory.GetFiles(Work).Select(Function(f) IO.Path.GetFileName(f)))
        Assert.IsNull(Balloon())
    End Sub

    <Test>
    Public Sub FailingTask_ShowsTheErrorBalloon()
        ' Deleting a file that does not exist fails, and the balloon names the task in quotes.
        mdlTasks.RunTask(AddTask("Eksik", 3, Date.Now, 4, 2, Work & "yok.txt"))
        StringAssert.Contains("'Eksik'", Balloon())
    End Sub

    <Test>
    Public Sub Sound_BuiltInSoundsLoadAndAMissingSoundStillRunsTheTask()
        ' Each of the four built-in sounds must load from the sound folder next to the program.
        For I = 1 To 4
            Using Player As New Media.SoundPlayer(Dir & "sound\" & I & ".wav")
                Player.Load()
            End Using
        Next
        Dim Task = CopyTask("sesli", 3, Date.Now)
        mdlTasks.Tasks(Task).SoundEnabled = True
        ' A sound file that does not exist must not stop the task's action.
        mdlTasks.Tasks(Task).SoundFile = Work & "yok.wav"
        mdlTasks.RunTask(Task)
        Assert.IsTrue(Ran("sesli"))
    End Sub

    ''' <summary>
    ''' With Prompt set, RunTask opens frmConfirm instead of running the action. AutoConfirm 0 means
    ''' no countdown.
    ''' </summary>
    Function PromptedTask(ByVal Name As String, ByVal AutoConfirm As Integer) As Integer
        Dim Task = CopyTask(Name, 3, Date.Now)
        mdlTasks.Tasks(Task).Prompt = True
        mdlTasks.Tasks(Task).PromptMessage = "Emin misiniz?"
        mdlTasks.Tasks(Task).AutoConfirm = AutoConfirm
        mdlTasks.RunTask(Task)
        Return Task
    End Function

    <Test>
    Public Sub Confirm_OkRunsTheTaskAndCancelDoesNot()
        PromptedTask("tamam", 0)
        Dim f = OpenForms().OfType(Of frmConfirm).Single()
        Assert.AreEqual({"tamam", "Emin misiniz?"}, {f.lblName.Text, f.lblMessage.Text})
        ' Nothing runs until OK is pressed.
        Assert.IsFalse(Ran("tamam"))
        f.btnOk.PerformClick()
        Assert.IsTrue(Ran("tamam"))
        Assert.IsTrue(f.IsDisposed)
        PromptedTask("iptal", 0)
        f = OpenForms().OfType(Of frmConfirm).Single()
        f.btnCancel.PerformClick()
        ' Pumping for a while lets any stray timer tick fire before the test checks that Cancel
        ' ran nothing.
        Pump(1500)
        Assert.IsFalse(Ran("iptal"))
        Assert.IsTrue(f.IsDisposed)
    End Sub

    <Test>
    Public Sub Confirm_AutoConfirmsAfterTheCountdown()
        ' With AutoConfirm 2, after about 1.3 s one tick has lowered SecondsLeft from 2 to 1, and
        ' the label starts "1 saniye". The next tick reaches 0 and calls btnOk_Click.
        PromptedTask("otomatik", 2)
        Dim f = OpenForms().OfType(Of frmConfirm).Single()
        Pump(1300)
        Assert.IsFalse(Ran("otomatik"))
        StringAssert.StartsWith("1 saniye", f.lblAutoConfirm.Text)
        Assert.IsTrue(PumpUntil(Function() Ran("otomatik"), 2000))
    End Sub
End Class
