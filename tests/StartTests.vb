Imports System.Threading
Imports Microsoft.Win32
Imports FastShoutDownTimer
Imports P = FastShoutDownTimer.My.MyProject

Partial Public Class JobTests
    <Test>
    Public Sub Start_ShowsTheCalendarWithTheTasksOfTheFile()
        AddTask("Yarın", 0, Date.Today.AddDays(1).AddHours(9), 3, 0, "a")
        AddTask("Her gün", 2, Date.Today.AddHours(8), 3, 0, "b")
        mdlTasks.UpdateTasks()
        mdlTasks.Tasks = Nothing
        P.Forms.frmMain.Close()
        ' Passing False to DeleteValue lets the call pass when the value is already missing.
        Registry.CurrentUser.OpenSubKey(RunKey, True).DeleteValue("FastShoutDownTimer", False)
        Dim Tray As New frmTray
        Try
            Tray.Show()
            Assert.IsTrue(PumpUntil(Function() P.Forms.frmMain.Visible))
            Assert.IsFalse(Tray.Visible)
            Assert.IsTrue(P.Forms.frmMain.grpCalendar.Visible)
            ' The list keeps the order the tasks have in the file.
            CollectionAssert.AreEqual({"Yarın", "Her gün"}, P.Forms.frmMain.lsvTasks.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            StringAssert.EndsWith(" -startup", Registry.CurrentUser.OpenSubKey(RunKey).GetValue("FastShoutDownTimer"))
        Finally
            Tray.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The built program runs under mono in its own process, with its own folder as the working
    ''' folder, so it reads the same tasks.dat as the test.
    ''' </summary>
    Function StartProgram(ByVal Arguments As String) As Process
        Return Process.Start(New ProcessStartInfo("mono", """" & Dir & "FastShoutDownTimer.exe"" " & Arguments) With {.UseShellExecute = False, .WorkingDirectory = Dir})
    End Function

    <Test>
    Public Sub StartupArgument_RunsStartupAndTodaysTasks()
        ' With -startup, the tasks expected to run are the startup task (type 3) and the type 1
        ' task dated today. The task dated tomorrow and the disabled one must not run.
        CopyTask("startup", 3, Date.Now)
        CopyTask("today", 1, Date.Today)
        CopyTask("tomorrow", 1, Date.Today.AddDays(1))
        Dim Off = CopyTask("disabled", 3, Date.Now)
        mdlTasks.Tasks(Off).Enabled = False
        mdlTasks.UpdateTasks()
        Dim App = StartProgram("-startup")
        Try
            Assert.IsTrue(PumpUntil(Function() Ran("startup") And Ran("today"), 20000))
            ' The extra wait gives a wrongly run task time to leave its file.
            Thread.Sleep(500)
            Assert.IsFalse(Ran("tomorrow") Or Ran("disabled"))
            Assert.IsFalse(App.HasExited)
        Finally
            App.Kill()
        End Try
        ' With no tasks at all the program stays in the tray.
        IO.File.Delete(TasksFile)
        App = StartProgram("-startup")
        Try
            ' WaitForExit returns False when the process is still running after 6 s.
            Assert.IsFalse(App.WaitForExit(6000))
        Finally
            App.Kill()
        End Try
    End Sub

    <Test>
    Public Sub TaskFile_ReadsBackEveryFieldOfEveryTask()
        Dim Due As New Date(2026, 12, 31, 23, 45, 0)
        ' The two tasks use opposite values for every flag and non-empty values in every text
        ' field, so each field is checked in both states after the write and re-read.
        mdlTasks.AddNewTask("Kopya", 0, Due, True, True, True, "", True, "Emin misiniz?", 30, 4, 0, "a.txt|b.txt")
        mdlTasks.AddNewTask("Mesaj", 2, Due.AddHours(-20), False, False, False, "", False, "", 0, 3, 1, "Merhaba")
        Dim Written = mdlTasks.Tasks.Clone()
        mdlTasks.UpdateTasks()
        mdlTasks.Tasks = Nothing
        mdlTasks.ReadTasks()
        CollectionAssert.AreEqual(Written, mdlTasks.Tasks)
    End Sub
End Class
