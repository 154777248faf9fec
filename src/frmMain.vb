' Shows the tasks held in mdlTasks in two views: a full list, and a calendar with a list for the
' selected day. Both views can be gated behind a password mode stored in My.Settings.PasswordType.
' LoadTasks rebuilds the full list and the calendar's bold dates from mdlTasks.Tasks, then calls
' clnCalendar_DateSelected to refill the day list. In both lists each row's Tag holds the task's
' position in Tasks, and the check, edit, remove and goto handlers index back through it. The
' Allowed flag starts False and is set True only at load, when a password is created or when
' verification succeeds; ChangeGroup and the selection and check handlers read it. The settings
' handlers write the password mode, the startup registry entry and backup copies of tasks.dat.
Imports Microsoft.Win32

Public Class frmMain
    ''' <summary>
    ''' Whether the user may act under the current password mode; nothing in this form sets it back
    ''' to False once it is True.
    ''' </summary>
    Private Allowed As Boolean = False
    ''' <summary>
    ''' FlushMemory passes -1 for both sizes, which asks Windows to trim the process working set as
    ''' far as it can.
    ''' </summary>
    Private Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal process As IntPtr, ByVal minimumWorkingSetSize As IntPtr, ByVal maximumWorkingSetSize As IntPtr) As Integer
    ''' <summary>
    ''' The four navigation buttons turn black on hover and back to gray on leave, matching the gray
    ''' that frmMain_Load sets.
    ''' </summary>
    Private Sub btnCalendar_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalendar.MouseEnter
        btnCalendar.ForeColor = Color.Black
    End Sub

    Private Sub btnCalendar_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalendar.MouseLeave
        btnCalendar.ForeColor = Color.Gray
    End Sub

    Private Sub btnTasks_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTasks.MouseEnter
        btnTasks.ForeColor = Color.Black
    End Sub

    Private Sub btnTasks_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTasks.MouseLeave
        btnTasks.ForeColor = Color.Gray
    End Sub

    Private Sub btnSettings_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.MouseEnter
        btnSettings.ForeColor = Color.Black
    End Sub

    Private Sub btnSettings_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.MouseLeave
        btnSettings.ForeColor = Color.Gray
    End Sub

    Private Sub btnHelp_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.MouseEnter
        btnHelp.ForeColor = Color.Black
    End Sub

    Private Sub btnHelp_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.MouseLeave
        btnHelp.ForeColor = Color.Gray
    End Sub

    ''' <summary>
    ''' Runs only on NT platforms. It collects garbage and waits for finalizers first, so memory
    ''' they free is released before the working set is trimmed.
    ''' </summary>
    Private Sub FlushMemory()
        If (Environment.OSVersion.Platform = PlatformID.Win32NT) Then
            GC.Collect()
            GC.WaitForPendingFinalizers()
            SetProcessWorkingSetSize(System.Diagnostics.Process.GetCurrentProcess.Handle, New IntPtr(-1), New IntPtr(-1))
        End If
    End Sub
    ''' <summary>
    ''' The note appears only when a password mode other than 0 is chosen but no password is stored,
    ''' e.g. PasswordType 1 with PasswordSet False.
    ''' </summary>
    Private Sub UpdateSettingsGroup()
        lblPasswordNote.Visible = False
        If Not mdlPassword.PasswordSet And Not My.Settings.PasswordType = 0 Then lblPasswordNote.Visible = True
    End Sub
    ''' <summary>
    ''' Both the list and the bold dates are cleared first, so a reload after remove or restore
    ''' leaves no stale rows or bolds. With no tasks, only the calendar is refreshed before the
    ''' early return.
    ''' </summary>
    Sub LoadTasks()
        Dim Task As mdlTasks.Task
        Dim TaskIndex As Integer = 0
        lsvTasks.Items.Clear()
        clnCalendar.RemoveAllBoldedDates()
        If mdlTasks.Tasks Is Nothing = True Then
            clnCalendar.UpdateBoldedDates()
            Exit Sub
        End If
        For Each Task In mdlTasks.Tasks
            ' Only types 0 and 1 are treated as having a calendar date: they are the only ones
            ' bolded, listed by day or reachable through Goto.
            If Task.Type = 0 Or Task.Type = 1 Then
                clnCalendar.AddBoldedDate(Task.WhenDate)
            End If
            With lsvTasks.Items.Add(Task.Name)
                ' The full list shows every task, so Tag here equals the row index. The handlers
                ' still read Tag so that they work the same way for both lists.
                .Tag = TaskIndex
                If Task.Enabled = False Then .ForeColor = Color.Gray
                .Checked = Task.Enabled
                .SubItems.Add(mdlTasks.TimeToString(Task.Type, Task.WhenDate))
                .SubItems.Add(mdlTasks.ActionToString(Task.TaskType, Task.ActionType))

            End With
            TaskIndex += 1
        Next
        clnCalendar.UpdateBoldedDates()
        ' Refreshes the day list against the rebuilt Tasks. Nothing is passed because the handler
        ' reads the calendar's selection directly.
        clnCalendar_DateSelected(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' And binds tighter than Or, so the block applies when mode 1 is unverified, or when mode 2 is
    ''' unverified and the target is grpSettings. Mode 2 unverified can still open Tasks, while mode
    ''' 1 unverified gets grpCant for every panel. Panels swap only when the target is hidden, so
    ''' clicking the current panel does nothing.
    ''' </summary>
    Sub ChangeGroup(ByRef Group As GroupBox)
        If My.Settings.PasswordType = 1 And Allowed = False Or My.Settings.PasswordType = 2 And Allowed = False And Group Is grpSettings Then
            grpCalendar.Visible = False
            grpTasks.Visible = False
            grpSettings.Visible = False
            grpHelp.Visible = False
            grpCant.Visible = True
        Else
            If Group.Visible = False Then
                grpCalendar.Visible = False
                grpTasks.Visible = False
                grpSettings.Visible = False
                grpHelp.Visible = False
                grpCant.Visible = False
                Group.Visible = True
            End If
        End If
    End Sub
    Private Sub frmMain_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        FlushMemory()
    End Sub
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Dispose raises Disposed, which runs FlushMemory.
        Dispose(True)
    End Sub
    ''' <summary>
    ''' With mode 0 or no stored password, everything is allowed and the verification controls are
    ''' hidden. Otherwise the add buttons stay disabled until btnVerification succeeds. The radio
    ''' buttons are set here while the form is not yet visible, so their CheckedChanged handlers
    ''' skip rewriting settings.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.PasswordType = 0 Or mdlPassword.PasswordSet = False Then
            rdbPasswordNo.Checked = True
            lblPasswordSide.Visible = False
            txtPasswordSide.Visible = False
            btnVerification.Visible = False
            lblPasswordCant.Visible = False
            Allowed = True
        Else
            lblPasswordSide.Visible = True
            txtPasswordSide.Visible = True
            btnVerification.Visible = True
            lblPasswordCant.Visible = True
            btnAdd.Enabled = False
            btnCalAdd.Enabled = False
            lblPasswordCant.ForeColor = Color.DarkRed
            If My.Settings.PasswordType = 1 Then
                rdbPasswordAnything.Checked = True
                lblPasswordCant.Text = "İşlem Yapamazsınız!"
            Else
                rdbPasswordChange.Checked = True
                lblPasswordCant.Text = "İşlem Yapamazsınız!"
            End If
        End If
        btnCalendar.ForeColor = Color.Gray
        btnTasks.ForeColor = Color.Gray
        btnSettings.ForeColor = Color.Gray
        btnHelp.ForeColor = Color.Gray
        ' Opens on the calendar panel. For mode 1 unverified, ChangeGroup shows grpCant instead.
        ChangeGroup(grpCalendar)
        UpdateSettingsGroup()
    End Sub
    Private Sub btnCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalendar.Click
        ChangeGroup(grpCalendar)
    End Sub
    Private Sub btnTasks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTasks.Click
        ChangeGroup(grpTasks)
    End Sub
    Private Sub lsvTasksCal_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lsvTasksCal.ItemCheck
        ' ItemCheck fires before the box changes, so the new state comes from e.NewValue. Tag
        ' indexes mdlTasks.Tasks directly.
        ' Type 2 without verification keeps the box as it is, as it keeps Edit and Remove
        ' disabled. Boxes set to the task's own state (LoadTasks, DateSelected) still pass.
        If My.Settings.PasswordType = 2 And Allowed = False And Tasks(lsvTasksCal.Items(e.Index).Tag).Enabled <> (e.NewValue = CheckState.Checked) Then e.NewValue = e.CurrentValue : Exit Sub
        ' The task's Enabled flag and the row's color follow the new check state, and UpdateTasks
        ' is called after each change.
        If e.NewValue = CheckState.Checked Then
            Tasks(lsvTasksCal.Items(e.Index).Tag).Enabled = True
            lsvTasksCal.Items(e.Index).ForeColor = Color.Black
        Else
            Tasks(lsvTasksCal.Items(e.Index).Tag).Enabled = False
            lsvTasksCal.Items(e.Index).ForeColor = Color.Gray
        End If
        mdlTasks.UpdateTasks()
    End Sub

    Private Sub lsvTasks_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvTasks.SelectedIndexChanged
        ' Mode 2 unverified keeps Remove and Edit off whatever is selected. Goto is left as it
        ' was, since it changes nothing.
        If My.Settings.PasswordType = 2 And Allowed = False Then
            btnRemove.Enabled = False
            btnEdit.Enabled = False
            Exit Sub
        End If
        If lsvTasks.SelectedItems.Count = 0 Then
            If btnRemove.Enabled = True Then btnRemove.Enabled = False
            If btnEdit.Enabled = True Then btnEdit.Enabled = False
            btnGoto.Enabled = False
        Else
            If btnRemove.Enabled = False Then btnRemove.Enabled = True
            If btnEdit.Enabled = False Then btnEdit.Enabled = True
            ' SelectedItems(0).Index resolves back to the same row, and its Tag gives the task.
            ' Goto needs a date, so it is enabled only for types 0 and 1.
            If Tasks(lsvTasks.Items(lsvTasks.SelectedItems(0).Index).Tag).Type = 0 Or Tasks(lsvTasks.Items(lsvTasks.SelectedItems(0).Index).Tag).Type = 1 Then
                btnGoto.Enabled = True
            Else
                btnGoto.Enabled = False
            End If
        End If
    End Sub

    Private Sub clnCalendar_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles clnCalendar.DateSelected
        Dim Task As mdlTasks.Task
        Dim TaskIndex As Integer = 0
        lsvTasksCal.Items.Clear()
        If mdlTasks.Tasks Is Nothing = True Then Exit Sub
        For Each Task In Tasks
            ' Only the date part of WhenDate is compared with the start of the selection, so a
            ' task at 14:30 on the chosen day matches. Any later days in the selected range are
            ' ignored.
            If (Task.Type = 0 Or Task.Type = 1) And Task.WhenDate.Year = clnCalendar.SelectionRange.Start.Year And Task.WhenDate.Month = clnCalendar.SelectionRange.Start.Month And Task.WhenDate.Day = clnCalendar.SelectionRange.Start.Day Then
                With lsvTasksCal.Items.Add(Task.Name)
                    ' TaskIndex also counts tasks that are not shown, so Tag stays a position in
                    ' Tasks and not a row number.
                    .Tag = TaskIndex
                    If Task.Enabled = False Then .ForeColor = Color.Gray
                    .Checked = Task.Enabled
                    .SubItems.Add(mdlTasks.ActionToString(Task.TaskType, Task.ActionType))
                End With
            End If
            TaskIndex += 1
        Next
        If lsvTasksCal.SelectedItems.Count = 0 Then
            If btnCalRemove.Enabled = True Then btnCalRemove.Enabled = False
            If btnCalEdit.Enabled = True Then btnCalEdit.Enabled = False
        Else
            If btnCalRemove.Enabled = False Then btnCalRemove.Enabled = True
            If btnCalEdit.Enabled = False Then btnCalEdit.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Follows the same gating as the full list, but without a Goto button.
    ''' </summary>
    Private Sub lsvTasksCal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvTasksCal.SelectedIndexChanged
        If My.Settings.PasswordType = 2 And Allowed = False Then
            btnCalRemove.Enabled = False
            btnCalEdit.Enabled = False
            Exit Sub
        End If
        If lsvTasksCal.SelectedItems.Count = 0 Then
            If btnCalRemove.Enabled = True Then btnCalRemove.Enabled = False
            If btnCalEdit.Enabled = True Then btnCalEdit.Enabled = False
        Else
            If btnCalRemove.Enabled = False Then btnCalRemove.Enabled = True
            If btnCalEdit.Enabled = False Then btnCalEdit.Enabled = True
        End If
    End Sub

    Private Sub btnCalAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalAdd.Click
        Dim fta As New frmAddTask
        ' Pre-fills the new task's date with the day selected in the calendar.
        fta.dtpDate.Value = clnCalendar.SelectionRange.Start
        fta.ShowDialog(Me)
        fta.Dispose()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim fta As New frmAddTask
        fta.ShowDialog(Me)
        fta.Dispose()
    End Sub

    Private Sub lsvTasks_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lsvTasks.ItemCheck
        ' Follows the same guard and update as the calendar list's ItemCheck handler.
        If My.Settings.PasswordType = 2 And Allowed = False And Tasks(lsvTasks.Items(e.Index).Tag).Enabled <> (e.NewValue = CheckState.Checked) Then e.NewValue = e.CurrentValue : Exit Sub
        If e.NewValue = CheckState.Checked Then
            Tasks(lsvTasks.Items(e.Index).Tag).Enabled = True
            lsvTasks.Items(e.Index).ForeColor = Color.Black
        Else
            Tasks(lsvTasks.Items(e.Index).Tag).Enabled = False
            lsvTasks.Items(e.Index).ForeColor = Color.Gray
        End If
        mdlTasks.UpdateTasks()
    End Sub
    Private Sub btnCalRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalRemove.Click
        If lsvTasksCal.SelectedItems.Count = 0 Then Exit Sub
        ' The task is removed by its Tag position only after a Yes. LoadTasks then rebuilds both
        ' lists and their Tags from the changed Tasks.
        If MsgBox("Görevi Silmek İstiyor musunuz?'" & Tasks(lsvTasksCal.SelectedItems(0).Tag).Name & "'?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "FastShoutDownTimer") = MsgBoxResult.Yes Then
            mdlTasks.RemoveTask(lsvTasksCal.Items(lsvTasksCal.SelectedItems(0).Index).Tag)
            mdlTasks.UpdateTasks()
            LoadTasks()
        End If
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lsvTasks.SelectedItems.Count = 0 Then Exit Sub
        If MsgBox("Görevi Silmek İstiyor musunuz? '" & Tasks(lsvTasks.SelectedItems(0).Tag).Name & "'?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "FastShoutDownTimer") = MsgBoxResult.Yes Then
            mdlTasks.RemoveTask(lsvTasks.Items(lsvTasks.SelectedItems(0).Index).Tag)
            mdlTasks.UpdateTasks()
            LoadTasks()
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If lsvTasks.SelectedItems.Count <= 0 Then Exit Sub
        Dim cta As New frmAddTask
        ' The task's position in Tasks is handed to frmAddTask.Edit before the dialog opens.
        cta.Edit(lsvTasks.Items(lsvTasks.SelectedItems(0).Index).Tag)
        cta.ShowDialog(Me)
        cta.Dispose()
    End Sub

    Private Sub btnCalEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalEdit.Click
        If lsvTasksCal.SelectedItems.Count <= 0 Then Exit Sub
        Dim cta As New frmAddTask
        cta.Edit(lsvTasksCal.Items(lsvTasksCal.SelectedItems(0).Index).Tag)
        cta.ShowDialog(Me)
        cta.Dispose()
    End Sub
    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        ChangeGroup(grpSettings)
    End Sub

    Private Sub btnSetPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetPassword.Click
        erpPassword.Clear()
        ' Both boxes must match and be non-empty. A mismatch flags the second box and an empty
        ' password flags the first. On success Allowed becomes True so the user who just set the
        ' password is not locked out, and UpdateSettingsGroup hides the missing-password note.
        If txtPassword.Text = txtPasswordAgain.Text Then
            If Not txtPassword.Text = "" Then
                mdlPassword.SetPassword(txtPassword.Text)
                Allowed = True
                UpdateSettingsGroup()
                MsgBox("Şifreniz Oluşturuldu. Lütfen Unutmayın!" & vbNewLine & "Şifreniz: " & txtPassword.Text, MsgBoxStyle.Information, "FastShoutDownTimer")
            Else
                erpPassword.SetError(txtPassword, "Lütfen Şifrenizi Girin.")
            End If
        Else
            erpPassword.SetError(txtPasswordAgain, "Hata:Şifre Girin...")
        End If
    End Sub

    Private Sub rdbPasswordNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbPasswordNo.CheckedChanged
        ' The Me.Visible test ignores the changes frmMain_Load makes before the form is shown.
        ' Choosing no password also clears the stored one by setting an empty password.
        If rdbPasswordNo.Checked And Me.Visible = True Then
            My.Settings.PasswordType = 0
            mdlPassword.SetPassword("")
            UpdateSettingsGroup()
        End If
    End Sub

    Private Sub rdbPasswordAnything_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbPasswordAnything.CheckedChanged
        ' Modes 1 and 2 only change the mode; the stored password is kept.
        If rdbPasswordAnything.Checked And Me.Visible = True Then
            My.Settings.PasswordType = 1
            UpdateSettingsGroup()
        End If
    End Sub

    Private Sub rdbPasswordChange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbPasswordChange.CheckedChanged
        If rdbPasswordChange.Checked And Me.Visible = True Then
            My.Settings.PasswordType = 2
            UpdateSettingsGroup()
        End If
    End Sub

    Private Sub btnVerification_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerification.Click
        ' On success the input is locked and the label turns green. The add buttons are enabled,
        ' and both selection handlers rerun so Edit and Remove follow the current selection.
        ' ChangeGroup then moves off grpCant. On failure only the label text changes.
        If mdlPassword.PasswordVerification(txtPasswordSide.Text) Then
            txtPasswordSide.Enabled = False
            btnVerification.Enabled = False
            lblPasswordCant.Visible = True
            lblPasswordCant.ForeColor = Color.DarkGreen
            lblPasswordCant.Text = "Görevleri görebilir düzenleyebilirsiniz."
            Allowed = True
            btnAdd.Enabled = True
            btnCalAdd.Enabled = True
            lsvTasks_SelectedIndexChanged(Nothing, Nothing)
            lsvTasksCal_SelectedIndexChanged(Nothing, Nothing)
            ChangeGroup(grpCalendar)
        Else
            lblPasswordCant.Text = "Yanlış Şifre."
        End If
    End Sub

    Private Sub chkStartup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStartup.CheckedChanged
        My.Settings.OnStartup = chkStartup.Checked
        ' The key is opened writable. Checking stores the executable path plus " -startup" under
        ' the HKCU Run key. Unchecking deletes the value without throwing if it is absent.
        Dim Reg = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        If chkStartup.Checked Then
            Reg.SetValue("FastShoutDownTimer", Application.ExecutablePath & " -startup")
        Else
            Reg.DeleteValue("FastShoutDownTimer", False)
        End If
        Reg.Close()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ChangeGroup(grpHelp)
    End Sub

    Private Sub btnMakeBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMakeBackup.Click
        If sfdBackup.ShowDialog <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        Else
            ' tasks.dat is read from the application's base directory and copied over any existing
            ' file at the chosen path.
            My.Computer.FileSystem.CopyFile(System.AppDomain.CurrentDomain.BaseDirectory & "tasks.dat", sfdBackup.FileName, True)
            MsgBox("Görevler Yedek Alındı!", MsgBoxStyle.Information, "FastShoutDownTimer")
        End If
    End Sub

    Private Sub btnRestoreBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreBackup.Click
        If ofdBackup.ShowDialog <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        Else
            ' After a Yes, the backup overwrites tasks.dat. Tasks is cleared before ReadTasks so
            ' the data comes from the restored file, and LoadTasks then redraws both lists.
            If MsgBox("Yedeğe dönmek istiyor musunuz?" & vbNewLine & "Üzerine Yazılacak...", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "FastShoutDownTimer") = MsgBoxResult.Yes Then
                My.Computer.FileSystem.CopyFile(ofdBackup.FileName, System.AppDomain.CurrentDomain.BaseDirectory & "tasks.dat", True)
                Tasks = Nothing
                ReadTasks()
                LoadTasks()
                MsgBox("Görevler alındı.", MsgBoxStyle.Information, "FastShoutDownTimer")
            End If
        End If
    End Sub

    Private Sub btnGoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoto.Click
        If lsvTasks.SelectedItems.Count > 0 Then
            ' SetDate does not raise DateSelected, which fires on mouse selection, so the day list
            ' is refreshed explicitly before switching to the calendar panel.
            clnCalendar.SetDate(Tasks(lsvTasks.Items(lsvTasks.SelectedItems(0).Index).Tag).WhenDate)
            clnCalendar_DateSelected(Nothing, Nothing)
            ChangeGroup(grpCalendar)
        End If
    End Sub

End Class
