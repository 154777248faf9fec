Imports Microsoft.Win32
Imports FastShoutDownTimer
Imports P = FastShoutDownTimer.My.MyProject

Partial Public Class JobTests
    <Test>
    Public Sub StartWithWindows_WritesAndRemovesTheRunEntry()
        With P.Forms.frmMain
            .btnSettings.PerformClick()
            .chkStartup.Checked = False
            Assert.IsNull(Registry.CurrentUser.OpenSubKey(RunKey).GetValue("FastShoutDownTimer"))
            .chkStartup.Checked = True
        End With
        StringAssert.EndsWith(" -startup", Registry.CurrentUser.OpenSubKey(RunKey).GetValue("FastShoutDownTimer"))
    End Sub

    <Test>
    Public Sub Password_LockTypeAndPasswordRules()
        With P.Forms.frmMain
            .btnSettings.PerformClick()
            .rdbPasswordAnything.Checked = True
            Assert.AreEqual(1, FastShoutDownTimer.My.Settings.PasswordType)
            ' The note shows while a lock type is chosen but no password is stored yet, and it
            ' hides once one is set.
            Assert.IsTrue(.lblPasswordNote.Visible)
            .txtPassword.Text = "gizli"
            ' A confirmation that does not match puts the error on the second box.
            .txtPasswordAgain.Text = "gizl"
            .btnSetPassword.PerformClick()
            Assert.AreNotEqual("", .erpPassword.GetError(.txtPasswordAgain))
            ' An empty password is refused on the first box, and nothing is stored.
            .txtPassword.Text = ""
            .txtPasswordAgain.Text = ""
            .btnSetPassword.PerformClick()
            Assert.AreNotEqual("", .erpPassword.GetError(.txtPassword))
            Assert.IsFalse(mdlPassword.PasswordSet())
            .txtPassword.Text = "gizli"
            .txtPasswordAgain.Text = "gizli"
            ' A successful set shows a message box, so its answer is armed before the click.
            AnswerMessageBox(DialogResult.OK)
            .btnSetPassword.PerformClick()
            Assert.IsTrue(mdlPassword.PasswordVerification("gizli"))
            Assert.IsFalse(.lblPasswordNote.Visible)
            .rdbPasswordChange.Checked = True
            Assert.AreEqual(2, FastShoutDownTimer.My.Settings.PasswordType)
            ' Going back to no lock resets the type to 0 and also clears the stored password.
            .rdbPasswordNo.Checked = True
        End With
        Assert.AreEqual(0, FastShoutDownTimer.My.Settings.PasswordType)
        Assert.IsFalse(mdlPassword.PasswordSet())
    End Sub

    <Test>
    Public Sub Unlock_OnlyWithThePassword()
        ' The password and lock type are set before frmMain reopens, so the window starts locked.
        mdlPassword.SetPassword("gizli")
        FastShoutDownTimer.My.Settings.PasswordType = 1
        ReopenMain()
        With P.Forms.frmMain
            ' While locked, the calendar is hidden and Add is disabled.
            Assert.IsFalse(.grpCalendar.Visible)
            Assert.IsFalse(.btnAdd.Enabled)
            .txtPasswordSide.Text = "yanlış"
            .btnVerification.PerformClick()
            Assert.AreEqual("Yanlış Şifre.", .lblPasswordCant.Text)
            ' Under lock type 1, opening the task list shows the password panel instead.
            .btnTasks.PerformClick()
            Assert.IsFalse(.grpTasks.Visible)
            Assert.IsTrue(.grpCant.Visible)
            .txtPasswordSide.Text = "gizli"
            .btnVerification.PerformClick()
            Assert.IsTrue(.grpCalendar.Visible)
            Assert.IsFalse(.grpCant.Visible)
            Assert.IsTrue(.btnAdd.Enabled)
        End With
        ' Locking changes only lets the tasks be seen, not the settings, nor switched on or off.
        FastShoutDownTimer.My.Settings.PasswordType = 2
        ' The task is added before the reopen, so both task lists show it under lock type 2.
        AddTask("Bugün", 0, Date.Now, 3, 0, "a")
        ReopenMain()
        With P.Forms.frmMain
            .btnTasks.PerformClick()
            Assert.IsTrue(.grpTasks.Visible)
            ' Unchecking the task in either list must leave it enabled while changes are locked.
            .lsvTasks.Items(0).Checked = False
            .lsvTasksCal.Items(0).Checked = False
            Assert.IsTrue(mdlTasks.Tasks(0).Enabled)
            .btnSettings.PerformClick()
            Assert.IsFalse(.grpSettings.Visible)
        End With
    End Sub

    <Test>
    Public Sub TrayMenu_OpensItsScreensAndAsksThePasswordUnderALock()
        ' The main window is closed first, so the tray menu has to reopen it.
        P.Forms.frmMain.Close()
        P.Forms.frmTray.mnuSettings.PerformClick()
        Assert.IsTrue(P.Forms.frmMain.Visible And P.Forms.frmMain.grpSettings.Visible)
        Dim Opened As Boolean
        ' The wizard is closed as soon as it appears. A message box answered Yes is also armed for
        ' this menu path.
        WhenShown(Of frmAddTask)(Sub(f)
                                     Opened = True
                                     f.Close()
                                 End Sub)
        AnswerMessageBox(DialogResult.Yes)
        P.Forms.frmTray.mnuAddTask.PerformClick()
        Assert.IsTrue(Opened)

        mdlPassword.SetPassword("gizli")
        FastShoutDownTimer.My.Settings.PasswordType = 1
        ' Under lock type 1, Exit first asks for the password. The prompt is closed unanswered, so
        ' the program keeps running.
        P.Forms.frmTray.mnuExit.PerformClick()
        Assert.AreEqual("Lütfen Çıkış için şifre girin:", P.Forms.frmPassword.lblPassword.Text)
        P.Forms.frmPassword.Close()
        ' Add Task asks for the password too. A wrong one shows "Yanlış Şifre", and the right one
        ' opens the wizard.
        P.Forms.frmTray.mnuAddTask.PerformClick()
        With P.Forms.frmPassword
            .txtPassword.Text = "yanlış"
            Dim Said = AnswerMessageBox(DialogResult.OK)
            .btnOk.PerformClick()
            CollectionAssert.AreEqual({"Yanlış Şifre"}, Said)
            .txtPassword.Text = "gizli"
            .btnOk.PerformClick()
        End With
        Assert.IsTrue(OpenForms().OfType(Of frmAddTask).Single().Visible)
    End Sub

    <Test>
    Public Sub Backup_SavesAndRestoresTheTasks()
        AddTask("Yedekli", 3, Date.Now, 3, 0, "a")
        ' UpdateTasks writes the task file that the backup copies.
        mdlTasks.UpdateTasks()
        Dim Backup = Work & "gorevler.fst"
        With P.Forms.frmMain
            .btnSettings.PerformClick()
            ' The save dialog and the message that follows are modal, so both answers are armed
            ' before the click.
            AnswerFileDialog(Backup)
            AnswerMessageBox(DialogResult.OK)
            .btnMakeBackup.PerformClick()
            ' The tasks are changed after the backup, so the restore has something to undo.
            mdlTasks.RemoveTask(0)
            AddTask("Sonraki", 3, Date.Now, 3, 0, "b")
            mdlTasks.UpdateTasks()
            AnswerFileDialog(Backup)
            ' The restore asks a question first (answered Yes), then reports with a message
            ' answered OK.
            AnswerMessageBox(DialogResult.Yes, DialogResult.OK)
            .btnRestoreBackup.PerformClick()
            CollectionAssert.AreEqual({"Yedekli"}, Names(.lsvTasks))
        End With
        Assert.AreEqual("Yedekli", mdlTasks.Tasks.Single().Name)
    End Sub

    <Test>
    Public Sub Settings_AreSavedWhenTheProgramEnds()
        With P.Forms.frmMain
            .rdbPasswordChange.Checked = True
            .chkStartup.Checked = False
        End With
        ' The end of the program raises My.Application.Shutdown, which saves the settings.
        GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnShutdown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(P.Application, Nothing)
        Dim Saved As New Xml.XmlDocument
        ' The saved settings are looked for under HOME, and exactly one user.config must exist.
        Saved.Load(IO.Directory.GetFiles(Environment.GetEnvironmentVariable("HOME"), "user.config", IO.SearchOption.AllDirectories).Single())
        Assert.AreEqual("2", Saved.SelectSingleNode("//setting[@name='PasswordType']/value").InnerText)
        Assert.AreEqual("False", Saved.SelectSingleNode("//setting[@name='OnStartup']/value").InnerText)
    End Sub
End Class
