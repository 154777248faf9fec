''' <summary>
''' A three-step wizard form creates a new scheduled task or edits an existing one in
''' mdlTasks.Tasks. The steps are the schedule (pnlTime), the action (pnlAction) and the options
''' (pnlOptions). btnNext validates the visible panel before moving on, and on the last panel it
''' builds the task fields and passes them to AddNewTask or EditTask. It then calls UpdateTasks and
''' refreshes frmMain. Edit must run before the form loads, because Load only applies defaults when
''' EditMode is still False. AllowClose decides whether closing asks the user for confirmation.
''' </summary>
Public Class frmAddTask
    ''' <summary>
    ''' Stays False until a task is saved, so closing by btnClose or the window frame asks for
    ''' confirmation first.
    ''' </summary>
    Dim AllowClose As Boolean = False
    ''' <summary>
    ''' Set only by Edit, and makes btnNext call EditTask instead of AddNewTask.
    ''' </summary>
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' Index into mdlTasks.Tasks of the task being edited, also excluded from the duplicate-name
    ''' check.
    ''' </summary>
    Dim TaskID As Integer
    ''' <summary>
    ''' Fills every wizard control from the stored task at TaskIndex, so the user resumes with its
    ''' current values.
    ''' </summary>
    Public Sub Edit(ByVal TaskIndex As Integer)
        EditMode = True
        TaskID = TaskIndex

        'Reset Defaults
        cmbType.SelectedIndex = 0
        cmbTaskType.SelectedIndex = 0
        cmbActionType.SelectedIndex = 0
        cmbSound.SelectedIndex = 0

        ' Setting the combo indexes below raises their SelectedIndexChanged handlers, which show
        ' the matching action panel and enable the date and time inputs.
        With mdlTasks.Tasks(TaskIndex)
            Me.Text = "Fast ShoutdownTimer - Görev Düzenle"
            lblTitle.Text = "Görev Düzenle"

            cmbType.SelectedIndex = .Type
            Select Case .Type
                Case 0
                    dtpDate.Value = .WhenDate
                    ' Only hours and minutes go into the masked box, so any seconds in the stored
                    ' date are not shown.
                    mtbTime.Text = .WhenDate.ToString("HH:mm")
                Case 1
                    dtpDate.Value = .WhenDate
                Case 2
                    mtbTime.Text = .WhenDate.ToString("HH:mm")
            End Select


            cmbTaskType.SelectedIndex = .TaskType
            Select Case .TaskType
                Case 0
                    cmbActionType.SelectedIndex = .ActionType
                Case 1
                    txtCommands.Text = .ActionString
                Case 2
                    cmbProcessList.Text = .ActionString
                Case 3
                    ' For message tasks ActionType 0 means balloon and any other value means
                    ' message box, the reverse of how btnNext encodes it.
                    If .ActionType = 0 Then
                        rdbBalloon.Checked = True
                    Else
                        rdbMessageBox.Checked = True
                    End If
                    txtMessage.Text = .ActionString
                Case 4
                    Select Case .ActionType
                        Case 0
                            rdbCopy.Checked = True
                            ' Copy and rename store both paths in one string as "source|target",
                            ' so index 0 is the source and index 1 the target.
                            txtFirst.Text = .ActionString.Split("|".ToCharArray)(0)
                            txtSecond.Text = .ActionString.Split("|".ToCharArray)(1)
                        Case 1

                            rdbRename.Checked = True
                            txtFirst.Text = .ActionString.Split("|".ToCharArray)(0)
                            txtSecond.Text = .ActionString.Split("|".ToCharArray)(1)
                        Case 2

                            rdbDelete.Checked = True
                            txtFirst.Text = .ActionString
                    End Select


            End Select

            txtName.Text = .Name

            If Not .SoundEnabled Then
                cmbSound.SelectedIndex = 0
            Else
                ' "1" to "4" select the built-in sounds; any other stored value selects entry 5,
                ' the custom sound file.
                Select Case .SoundFile
                    Case "1"
                        cmbSound.SelectedIndex = 1
                    Case "2"
                        cmbSound.SelectedIndex = 2
                    Case "3"
                        cmbSound.SelectedIndex = 3
                    Case "4"
                        cmbSound.SelectedIndex = 4
                    Case Else
                        cmbSound.SelectedIndex = 5
                End Select
            End If


            chkConfirm.Checked = .Prompt
            If .Prompt Then
                txtConfirmMessage.Text = .PromptMessage
            End If
            ' An AutoConfirm of 0 means auto-confirm is off; any other value is restored into the
            ' numeric box.
            chkAutoConfirm.Checked = .AutoConfirm <> 0
            If Not .AutoConfirm = 0 Then
                nudAutoConfirm.Value = .AutoConfirm
            End If
            chkEnabled.Checked = .Enabled
            chkOneTime.Checked = .One_Time
            ' Called directly because CheckedChanged does not fire when Checked already had this
            ' value, and the auto-confirm controls must still follow it.
            chkConfirm_CheckedChanged(Nothing, Nothing)
        End With

    End Sub
    Private Sub frmAddTask_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not AllowClose Then
            ' Choosing No cancels the close and keeps the wizard open; after a save AllowClose
            ' skips this prompt.
            If MsgBox("Sihirbazdan Çıkmak İstiyormusunuz?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "FastShoutDownTimer") = MsgBoxResult.No Then e.Cancel = True
        End If
    End Sub
    Private Sub frmAddTask_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Skipped in edit mode so the values Edit already loaded are not overwritten.
        If Not EditMode Then 'Defaults 
            chkConfirm.Checked = False
            chkConfirm_CheckedChanged(Nothing, Nothing)
            cmbType.SelectedIndex = 0
            cmbTaskType.SelectedIndex = 0
            cmbActionType.SelectedIndex = 0
            cmbSound.SelectedIndex = 0
        End If
        ' Fills the process list for the close-program action every time the form loads.
        btnRefresh_Click(Nothing, Nothing)
    End Sub
    Private Sub cmbTaskType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTaskType.SelectedIndexChanged
        ' All five action panels are hidden first so only the one matching the task type stays
        ' visible.
        pnlAction0.Visible = False
        pnlAction1.Visible = False
        pnlAction2.Visible = False
        pnlAction3.Visible = False
        pnlAction4.Visible = False

        Select Case cmbTaskType.SelectedIndex
            Case 0 'Computer'
                pnlAction0.Visible = True
            Case 1 'Run'
                pnlAction1.Visible = True
            Case 2 'Close
                pnlAction2.Visible = True
            Case 3 'Message
                pnlAction3.Visible = True
            Case 4
                pnlAction4.Visible = True
        End Select

    End Sub

    ''' <summary>
    ''' Index 0 uses date and time, 1 date only, 2 time only, and 3 neither; btnNext reads only the
    ''' inputs enabled here.
    ''' </summary>
    Private Sub cmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbType.SelectedIndexChanged
        Select Case cmbType.SelectedIndex
            Case 0
                dtpDate.Enabled = True
                mtbTime.Enabled = True
            Case 1
                dtpDate.Enabled = True
                mtbTime.Enabled = False
            Case 2
                dtpDate.Enabled = False
                mtbTime.Enabled = True
            Case 3
                dtpDate.Enabled = False
                mtbTime.Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' Each click validates and leaves only the visible panel, so the wizard advances one step at a
    ''' time, and on the last step it saves the task.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim strActionString As String = ""
        Dim strSoundFile As String = ""
        Dim WhenDate As Date
        Dim ActionType As Integer
        Dim Sound As Boolean
        Dim I As Integer
        Dim sTemp As String = ""
        erpError.Clear()
        If pnlTime.Visible Then
            ' Only the types that use a time are checked; date-only and none go straight to the
            ' action step.
            If cmbType.SelectedIndex = 0 Or cmbType.SelectedIndex = 2 Then
                ' Rejects text that contains a space or starts or ends with a colon, meaning the
                ' hour or minute part is incomplete.
                If mtbTime.Text Like "* *" Or mtbTime.Text Like "*:" Or mtbTime.Text Like ":*" Then
                    erpError.SetError(mtbTime, "Hatalı Zaman Formatı...")
                    Exit Sub
                Else
                    ' Hour must be 0 to 23 and minute 0 to 59; for example "25:10" fails on the
                    ' hour and shows the format error.
                    If (CInt(mtbTime.Text.Split(":")(0)) >= 0 And CInt(mtbTime.Text.Split(":")(0)) <= 23) And (CInt(mtbTime.Text.Split(":")(1)) >= 0 And CInt(mtbTime.Text.Split(":")(1)) <= 59) Then
                        pnlAction.Visible = True
                        pnlTime.Visible = False
                        btnBack.Enabled = True
                        ' Greying the step label marks the schedule step as done in the wizard
                        ' header.
                        lblAction.ForeColor = Color.Gray
                    Else
                        erpError.SetError(mtbTime, "Hatalı Format.")
                        Exit Sub
                    End If
                End If
            Else
                pnlAction.Visible = True
                pnlTime.Visible = False
                btnBack.Enabled = True
                lblAction.ForeColor = Color.Gray
            End If
        ElseIf pnlAction.Visible Then
            ' Subtracting 1 makes case 0 the run action (task type 1); task type 0 becomes -1,
            ' matches no case and needs no validation.
            Select Case cmbTaskType.SelectedIndex - 1
                Case 0
                    If txtCommands.Text = "" Then
                        erpError.SetError(txtCommands, "Lütfen açılacak dosya path'i girin.")
                        Exit Sub
                    End If
                Case 1
                    If cmbProcessList.Text = "" Then
                        erpError.SetError(cmbProcessList, "Lütfen Sistemden uygulama seçin...")
                        Exit Sub
                    End If
                Case 2
                    If txtMessage.Text = "" Then
                        erpError.SetError(txtMessage, "Lütfen Mesaj Girin.")
                        Exit Sub
                    End If
                ' The first path is always required and the second only when not deleting; if both
                ' are empty, both errors are flagged before leaving.
                Case 3
                    If txtFirst.Text = "" Then
                        erpError.SetError(txtFirst, "Dosya adı yazmak zorundasınız.")
                        If Not rdbDelete.Checked Then
                            If txtSecond.Text = "" Then erpError.SetError(txtSecond, "Dosya adı girmek zorundasınız..")
                        End If
                        Exit Sub
                    Else
                        If Not rdbDelete.Checked Then
                            If txtSecond.Text = "" Then
                                erpError.SetError(txtSecond, "Dosya adı girmek zorundasınız.")
                                Exit Sub
                            End If
                        End If
                    End If
            End Select
            pnlAction.Visible = False
            pnlOptions.Visible = True
            ' The button now reads as the finish step, and btnBack changes it back.
            btnNext.Text = "Son"
            lblOptions.ForeColor = Color.Gray
        ElseIf pnlOptions.Visible Then
            'Last Screen
            If cmbSound.SelectedIndex = 5 And txtSound.Text = "" Then erpError.SetError(txtSound, "Ses Dosyası Seçin.") : Exit Sub
            If chkConfirm.Checked And txtConfirmMessage.Text = "" Then erpError.SetError(txtConfirmMessage, "Mesaj Tipi Girin.") : Exit Sub

            If txtName.Text = "" Then
                erpError.SetError(txtName, "Görev Adı Giriniz.")
                Exit Sub
            Else
                ' Tasks is Nothing when no task exists yet, so there is nothing to compare.
                If Not mdlTasks.Tasks Is Nothing Then
                    For I = 0 To mdlTasks.Tasks.Length - 1
                        If mdlTasks.Tasks(I).Name = txtName.Text Then
                            ' In edit mode the task's own index is skipped, so keeping its current
                            ' name is allowed.
                            If Not EditMode Or (EditMode And Not I = TaskID) Then
                                erpError.SetError(txtName, "Görev İsmi Girmek Zorunludur.")
                                Exit Sub
                            End If
                        End If
                    Next
                End If
            End If
            Select Case cmbType.SelectedIndex
                Case 0
                    ' Builds a #-delimited date string from the picker's month, day and year plus
                    ' the typed time; for example "14:30" becomes "14:30:00 PM" before CDate
                    ' parses the whole string.
                    sTemp = dtpDate.Value.ToString("\#%M/dd/yyyy ") & CDate(mtbTime.Text).ToString("HH:mm:00 tt") & dtpDate.Value.ToString("\#")

                    WhenDate = CDate(sTemp)
                Case 1
                    WhenDate = dtpDate.Value
                Case 2
                    ' Time-only tasks convert the typed time text straight to a Date, leaving the
                    ' date part implicit.
                    WhenDate = mtbTime.Text
            End Select

            ' Every sound choice except index 0 turns sound on; indexes 1 to 4 store their number
            ' and 5 stores the chosen file path.
            Sound = True
            Select Case cmbSound.SelectedIndex
                Case 0
                    Sound = False
                Case 1
                    strSoundFile = "1"
                Case 2
                    strSoundFile = "2"
                Case 3
                    strSoundFile = "3"
                Case 4
                    strSoundFile = "4"
                Case 5
                    strSoundFile = txtSound.Text
            End Select

            ' Only computer, message and file task types set ActionType; the others keep the
            ' default 0.
            Select Case cmbTaskType.SelectedIndex
                Case 0
                    ActionType = cmbActionType.SelectedIndex
                Case 3
                    ' Balloon is stored as 0 and message box as 1, matching how Edit reads the
                    ' value back.
                    If rdbBalloon.Checked Then
                        ActionType = 0
                    Else
                        ActionType = 1
                    End If
                Case 4
                    If rdbCopy.Checked Then ActionType = 0
                    If rdbRename.Checked Then ActionType = 1
                    If rdbDelete.Checked Then ActionType = 2
            End Select

            ' Uses the same minus-one offset as the validation above; copy and rename join both
            ' paths with "|", which Edit splits again.
            Select Case cmbTaskType.SelectedIndex - 1
                Case 0
                    strActionString = txtCommands.Text
                Case 1
                    strActionString = cmbProcessList.Text
                Case 2
                    strActionString = txtMessage.Text
                Case 3
                    Select Case ActionType
                        Case 0
                            strActionString = txtFirst.Text & "|" & txtSecond.Text
                        Case 1
                            strActionString = txtFirst.Text & "|" & txtSecond.Text
                        Case 2
                            strActionString = txtFirst.Text
                    End Select
            End Select
            If Not EditMode Then
                ' An unchecked auto-confirm is saved as 0, the value Edit treats as off.
                AddNewTask(txtName.Text, cmbType.SelectedIndex, WhenDate, chkEnabled.Checked, chkOneTime.Checked, Sound, strSoundFile, chkConfirm.Checked, txtConfirmMessage.Text, IIf(chkAutoConfirm.Checked, nudAutoConfirm.Value, 0), cmbTaskType.SelectedIndex, ActionType, strActionString)
            Else
                EditTask(TaskID, txtName.Text, cmbType.SelectedIndex, WhenDate, chkEnabled.Checked, chkOneTime.Checked, Sound, strSoundFile, chkConfirm.Checked, txtConfirmMessage.Text, IIf(chkAutoConfirm.Checked, nudAutoConfirm.Value, 0), cmbTaskType.SelectedIndex, ActionType, strActionString)
            End If
            ' Saves the task list, then reloads the main window's list only if that window is
            ' showing.
            UpdateTasks()
            If frmMain.Visible Then frmMain.LoadTasks()
            ' Set before Close so FormClosing does not ask the user again.
            AllowClose = True
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Each chosen file goes on a new line of txtCommands, so several files can be queued for the
    ''' run action.
    ''' </summary>
    Private Sub cmdRunBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRunBrowse.Click
        ofdOpen.Filter = "Tüm Dosyalar (*.*)|*.*"
        If ofdOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            If txtCommands.Text = "" Then
                txtCommands.Text = ofdOpen.FileName
            Else
                txtCommands.Text &= vbNewLine & ofdOpen.FileName
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds one entry per running process, so a program with several instances appears once for
    ''' each.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        'Get List of programs running'
        Dim TempList() As System.Diagnostics.Process
        Dim Temp As System.Diagnostics.Process
        TempList = System.Diagnostics.Process.GetProcesses
        cmbProcessList.Items.Clear()
        For Each Temp In TempList
            cmbProcessList.Items.Add(Temp.ProcessName)
        Next
    End Sub
    Private Sub rdbCopy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCopy.CheckedChanged
        lblFirst.Text = "Kopyalanacak Dosya:"
        txtFirst.Enabled = True
        btnFirstBrowse.Enabled = True
        lblSecond.Text = "Kopyalanacağı Yer:"
        txtSecond.Enabled = True
        btnSecondBrowse.Enabled = True
    End Sub
    Private Sub rdbRename_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbRename.CheckedChanged
        lblFirst.Text = "İsim Değiştirilcek Dosya:"
        txtFirst.Enabled = True
        btnFirstBrowse.Enabled = True
        lblSecond.Text = "Değiştirilecek İsim:"
        txtSecond.Enabled = True
        ' For a rename the second field is a new name the user types, so its browse button is
        ' disabled.
        btnSecondBrowse.Enabled = False
    End Sub
    Private Sub rdbDelete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbDelete.CheckedChanged
        lblFirst.Text = "Silinecek Dosya:"
        txtFirst.Enabled = True
        btnFirstBrowse.Enabled = True
        lblSecond.Text = ""
        ' A delete needs only one path, so the second field and its browse button are disabled.
        txtSecond.Enabled = False
        btnSecondBrowse.Enabled = False
    End Sub
    Private Sub btnFirstBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirstBrowse.Click
        ofdOpen.Filter = "Tüm Dosyalar (*.*)|*.*"
        If ofdOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtFirst.Text = ofdOpen.FileName
            ' Presetting the save dialog to the source file makes the second browse start from it.
            sfdSave.FileName = ofdOpen.FileName
        End If
    End Sub
    Private Sub btnSecondBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSecondBrowse.Click
        If sfdSave.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtSecond.Text = sfdSave.FileName
        End If
    End Sub
    Private Sub btnSoundBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoundBrowse.Click
        ofdOpen.Filter = "Wave Files (*.wav)|*.wav|All Files (*.*)|*.*"
        If ofdOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtSound.Text = ofdOpen.FileName
        End If
    End Sub
    ''' <summary>
    ''' Only entry 5, the custom sound, lets the user type or browse for a file.
    ''' </summary>
    Private Sub cmbSound_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSound.SelectedIndexChanged
        If cmbSound.SelectedIndex = 5 Then
            txtSound.Enabled = True
            btnSoundBrowse.Enabled = True
        Else
            txtSound.Enabled = False
            btnSoundBrowse.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' From the action step it returns to the first step and disables Back; otherwise it leaves the
    ''' options step and restores the Next caption.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        If pnlAction.Visible Then
            pnlAction.Visible = False
            pnlTime.Visible = True
            btnBack.Enabled = False
            lblAction.ForeColor = Color.Black
        Else
            pnlOptions.Visible = False
            pnlAction.Visible = True
            btnNext.Text = "İleri >"
            lblOptions.ForeColor = Color.Black
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Entry 0 stops any playing sound, and 1 to 4 play the bundled wave files in the sound folder
    ''' under the application directory.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Try
            Select Case cmbSound.SelectedIndex
                Case 0
                    My.Computer.Audio.Stop()
                Case 1
                    My.Computer.Audio.Play(AppDomain.CurrentDomain.BaseDirectory & "sound\1.wav")
                Case 2
                    My.Computer.Audio.Play(AppDomain.CurrentDomain.BaseDirectory & "sound\2.wav")
                Case 3
                    My.Computer.Audio.Play(AppDomain.CurrentDomain.BaseDirectory & "sound\3.wav")
                Case 4
                    My.Computer.Audio.Play(AppDomain.CurrentDomain.BaseDirectory & "sound\4.wav")
                Case 5
                    ' The empty Catch ignores any playback failure, such as a bad custom path,
                    ' without telling the user.
                    My.Computer.Audio.Play(txtSound.Text)
            End Select
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Auto-confirm only makes sense with a confirmation prompt, so both its controls follow
    ''' chkConfirm.
    ''' </summary>
    Private Sub chkConfirm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkConfirm.CheckedChanged
        chkAutoConfirm.Enabled = chkConfirm.Checked
        nudAutoConfirm.Enabled = chkConfirm.Checked
    End Sub

End Class
