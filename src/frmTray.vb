' A hidden tray form drives the application. When it is first shown, it syncs the per-user Run
' registry entry with the OnStartup setting and loads the tasks. After a -startup launch it runs
' the tasks that are due at launch; otherwise it opens the main form. It then starts a timer that
' runs time-based tasks. The Add Task and Exit menu items go through the password form when a
' password type is chosen and a password is set.
Imports Microsoft.Win32

Public Class frmTray

    Private Sub ShowMainForm()
        ' If the main form is hidden, the saved settings are copied into its controls before it is
        ' shown. A PasswordType other than 0, 1 or 2 leaves the radio buttons as they were.
        If frmMain.Visible = False Then
            frmMain.chkStartup.Checked = My.Settings.OnStartup
            Select Case My.Settings.PasswordType
                Case 0
                    frmMain.rdbPasswordNo.Checked = True
                Case 1
                    frmMain.rdbPasswordAnything.Checked = True
                Case 2
                    frmMain.rdbPasswordChange.Checked = True
            End Select
            frmMain.Show()
            frmMain.LoadTasks()
        Else
            frmMain.Activate()
        End If
    End Sub

    Private Sub frmTray_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Visible = False
        'Set On Startup
        Dim ActualReg As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        If My.Settings.OnStartup = True Then
            ' The path is quoted so that spaces survive. The -startup argument is the one that
            ' Command() is compared with below.
            ActualReg.SetValue("FastShoutDownTimer", """" & Application.ExecutablePath & """ -startup")
        Else
            ' False stops an error when no entry exists.
            ActualReg.DeleteValue("FastShoutDownTimer", False)
        End If
        ActualReg.Close()
        ntiTray.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        ntiTray.Icon = Me.Icon
        ' This runs before ReadTasks, so any culture-dependent parsing there uses en-US.
        My.Application.ChangeCulture("en-US")
        ReadTasks()
        ' On a startup launch, an enabled type 3 task always runs, and a type 1 task runs only
        ' when its date is today. Other types are left to the timer.
        If Command() = "-startup" Then
            If Tasks IsNot Nothing Then
            For I = 0 To Tasks.Length - 1
                If Tasks(I).Type = 3 Then
                    If Tasks(I).Enabled = True Then
                        RunTask(I, True)
                    End If
                Else
                    If Tasks(I).Type = 1 Then
                        If Tasks(I).WhenDate.Year = Date.Now.Year And Tasks(I).WhenDate.Month = Date.Now.Month And Tasks(I).WhenDate.Day = Date.Now.Day Then
                            If Tasks(I).Enabled = True Then
                                RunTask(I, True)
                            End If
                        End If
                    End If
                End If
            Next I
            End If
        Else
            ShowMainForm()
        End If
        tmrTasks.Enabled = True
    End Sub

    Private Sub ntiTray_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ntiTray.DoubleClick
        ShowMainForm()
    End Sub

    Private Sub tmrTasks_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrTasks.Tick
        ntiTray.Visible = True
        If Tasks IsNot Nothing Then
            For I = 0 To Tasks.Length - 1
                If Tasks(I).Type = 0 Then
                    ' A type 0 task matches on its full date down to the minute, with seconds
                    ' ignored. A task set for 14:30 matches every tick from 14:30:00 through
                    ' 14:30:59 on that day.
                    If Tasks(I).WhenDate.Year = Date.Now.Year And Tasks(I).WhenDate.Month = Date.Now.Month And Tasks(I).WhenDate.Day = Date.Now.Day And Tasks(I).WhenDate.Hour = Date.Now.Hour And Tasks(I).WhenDate.Minute = Date.Now.Minute Then
                        If Tasks(I).Enabled = True Then
                            RunTask(I, True)
                        End If
                    End If
                Else : If Tasks(I).Type = 2 Then
                        ' A type 2 task checks only the hour and minute, so it matches every day.
                        If Tasks(I).WhenDate.Hour = Date.Now.Hour And Tasks(I).WhenDate.Minute = Date.Now.Minute Then
                            If Tasks(I).Enabled = True Then
                                RunTask(I, True)
                            End If
                        End If
                    End If
                End If
            Next I
        End If
    End Sub

    Private Sub mnuShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShow.Click
        ShowMainForm()
    End Sub

    Private Sub mnuAddTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddTask.Click
        ' Or evaluates both sides, so PasswordSet is called even when PasswordType is 0.
        If My.Settings.PasswordType = 0 Or PasswordSet() = False Then
            'Show add task
            Dim f As New frmAddTask
            f.ShowDialog(Me)
            f.Dispose()
        Else
            ' Init runs after Show on the default instance and sets the mode before OK can be
            ' pressed.
            frmPassword.Show()
            frmPassword.Init(True)
        End If
    End Sub

    Private Sub mnuSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettings.Click
        ShowMainForm()
        frmMain.ChangeGroup(frmMain.grpSettings)
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        If My.Settings.PasswordType = 0 Or PasswordSet() = False Then
            ntiTray.Visible = False
            Application.Exit()
        Else
            frmPassword.Show()
            frmPassword.Init(False)
        End If
    End Sub

    Private Sub frmTray_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
