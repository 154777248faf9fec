Imports FastShoutDownTimer
Imports P = FastShoutDownTimer.My.MyProject

Partial Public Class JobTests
    ''' <summary>
    ''' Returns the item texts in their display order.
    ''' </summary>
    Shared Function Names(ByVal List As ListView) As String()
        Return List.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    <Test>
    Public Sub AddTask_WizardSavesTheTaskFromTheTasksPanel()
        Dim Day = Date.Today.AddDays(3)
        ' Add shows the wizard modally, so its pages are filled from WhenShown. The pages set a
        ' dated type 0 task for 14:30, then a message action, then the name.
        WhenShown(Of frmAddTask)(Sub(f)
                                     f.cmbType.SelectedIndex = 0
                                     f.dtpDate.Value = Day
                                     f.mtbTime.Text = "14:30"
                                     f.btnNext.PerformClick()
                                     f.cmbTaskType.SelectedIndex = 3
                                     f.txtMessage.Text = "Toplantı"
                                     f.btnNext.PerformClick()
                                     f.txtName.Text = "Hatırlatma"
                                     f.btnNext.PerformClick()
                                 End Sub)
        P.Forms.frmMain.btnTasks.PerformClick()
        P.Forms.frmMain.btnAdd.PerformClick()
        CollectionAssert.AreEqual({"Hatırlatma"}, Names(P.Forms.frmMain.lsvTasks))
        ' Reading the file again shows that the wizard's task was saved, not only listed.
        mdlTasks.Tasks = Nothing
        mdlTasks.ReadTasks()
        With mdlTasks.Tasks.Single()
            ' The stored time is the chosen day plus the typed 14:30.
            Assert.AreEqual(Day.AddHours(14).AddMinutes(30), .WhenDate)
            Assert.AreEqual({0, 3, 0, "Toplantı"}, {.Type, .TaskType, .ActionType, .ActionString})
        End With
    End Sub

    <Test>
    Public Sub AddTask_FromTheCalendarStartsOnTheSelectedDay()
        Dim Day = Date.Today.AddDays(10)
        Dim Offered As Date
        ' The calendar's selected day must become the wizard's starting date.
        P.Forms.frmMain.clnCalendar.SetDate(Day)
        WhenShown(Of frmAddTask)(Sub(f)
                                     Offered = f.dtpDate.Value.Date
                                     ' The two middle Next clicks accept that page's defaults.
                                     f.cmbType.SelectedIndex = 1
                                     f.btnNext.PerformClick()
                                     f.btnNext.PerformClick()
                                     f.txtName.Text = "Takvimden"
                                     f.btnNext.PerformClick()
                                 End Sub)
        P.Forms.frmMain.btnCalAdd.PerformClick()
        Assert.AreEqual(Day, Offered)
        Assert.AreEqual(Day, mdlTasks.Tasks.Single().WhenDate.Date)
        CollectionAssert.AreEqual({"Takvimden"}, Names(P.Forms.frmMain.lsvTasksCal))
    End Sub

    <Test>
    Public Sub AddTask_WizardRefusesBadInput()
        ' An existing task named "Var" makes that name a duplicate for the wizard.
        AddTask("Var", 3, Date.Now, 3, 0, "x")
        Dim f As New frmAddTask
        f.Show()
        ' Refused presses Next and reports whether the error provider now flags the given control.
        Dim Refused = Function(c As Control)
                          f.btnNext.PerformClick()
                          Return f.erpError.GetError(c) <> ""
                      End Function
        ' An hour of 25 is refused, an empty time is refused too, and 09:05 passes.
        f.mtbTime.Text = "25:10"
        Assert.IsTrue(Refused(f.mtbTime))
        f.mtbTime.Text = ""
        Assert.IsTrue(Refused(f.mtbTime))
        f.mtbTime.Text = "09:05"
        Assert.IsFalse(Refused(f.mtbTime))
        ' Task type 1 needs commands before it can go on.
        f.cmbTaskType.SelectedIndex = 1
        Assert.IsTrue(Refused(f.txtCommands))
        f.txtCommands.Text = "ls"
        Assert.IsFalse(Refused(f.txtCommands))
        ' An empty name is refused, and so is a name already in use.
        Assert.IsTrue(Refused(f.txtName))
        f.txtName.Text = "Var"
        Assert.IsTrue(Refused(f.txtName))
        f.txtName.Text = "Yeni"
        ' Sound choice 5 needs a path in txtSound. Choice 1 does not.
        f.cmbSound.SelectedIndex = 5
        Assert.IsTrue(Refused(f.txtSound))
        f.cmbSound.SelectedIndex = 1
        ' Asking for confirmation needs a message.
        f.chkConfirm.Checked = True
        Assert.IsTrue(Refused(f.txtConfirmMessage))
        ' After all the refusals, no task was added and the wizard is still open.
        Assert.AreEqual(1, mdlTasks.Tasks.Length)
        Assert.IsTrue(f.Visible)
    End Sub

    <Test>
    Public Sub EditTask_ChangesTheSelectedTask()
        ' A daily task at 7 o'clock comes back in the wizard as 07:00, along with its message.
        AddTask("Eski", 2, Date.Today.AddHours(7), 3, 0, "Günaydın")
        Dim Loaded As String = Nothing
        With P.Forms.frmMain
            .LoadTasks()
            .btnTasks.PerformClick()
            .lsvTasks.Items(0).Selected = True
            WhenShown(Of frmAddTask)(Sub(f)
                                         Loaded = f.txtName.Text & "|" & f.mtbTime.Text & "|" & f.txtMessage.Text
                                         f.btnNext.PerformClick()
                                         f.btnNext.PerformClick()
                                         f.txtName.Text = "Yeni"
                                         f.btnNext.PerformClick()
                                     End Sub)
            .btnEdit.PerformClick()
            Assert.AreEqual("Eski|07:00|Günaydın", Loaded)
            CollectionAssert.AreEqual({"Yeni"}, Names(.lsvTasks))
        End With
        ' Only the name changes. The message and the task count stay the same.
        Assert.AreEqual({"Yeni", "Günaydın"}, {mdlTasks.Tasks.Single().Name, mdlTasks.Tasks(0).ActionString})
    End Sub

    <Test>
    Public Sub RemoveTask_AsksFirst()
        AddTask("Bir", 3, Date.Now, 3, 0, "a")
        AddTask("İki", 3, Date.Now, 3, 0, "b")
        mdlTasks.UpdateTasks()
        With P.Forms.frmMain
            .LoadTasks()
            .btnTasks.PerformClick()
            .lsvTasks.Items(0).Selected = True
            ' Answering No keeps both tasks. The question names the task in quotes.
            Dim Asked = AnswerMessageBox(DialogResult.No)
            .btnRemove.PerformClick()
            StringAssert.Contains("'Bir'", Asked.Single())
            Assert.AreEqual(2, mdlTasks.Tasks.Length)
            AnswerMessageBox(DialogResult.Yes)
            .btnRemove.PerformClick()
            CollectionAssert.AreEqual({"İki"}, Names(.lsvTasks))
        End With
        ' The removal must also be in the file.
        mdlTasks.Tasks = Nothing
        mdlTasks.ReadTasks()
        Assert.AreEqual("İki", mdlTasks.Tasks.Single().Name)
    End Sub

    <Test>
    Public Sub CheckBox_EnablesAndDisablesTheTaskAtOnce()
        AddTask("Bugün", 0, Date.Now, 3, 0, "a")
        With P.Forms.frmMain
            .LoadTasks()
            ' The checkbox change is written to the file at once, so rereading the file shows it.
            ' Checking the task in the calendar list enables it again.
            .lsvTasks.Items(0).Checked = False
            mdlTasks.Tasks = Nothing
            mdlTasks.ReadTasks()
            Assert.IsFalse(mdlTasks.Tasks(0).Enabled)
            .LoadTasks()
            .lsvTasksCal.Items(0).Checked = True
        End With
        mdlTasks.Tasks = Nothing
        mdlTasks.ReadTasks()
        Assert.IsTrue(mdlTasks.Tasks(0).Enabled)
    End Sub

    <Test>
    Public Sub Calendar_BoldsTaskDaysAndGotoShowsTheDay()
        Dim Day = Date.Today.AddDays(5)
        ' Only the dated task bolds its day. The daily task adds no bold date and leaves Goto
        ' disabled.
        AddTask("Tarihli", 0, Day.AddHours(10), 3, 0, "a")
        AddTask("Günlük", 2, Date.Today.AddHours(10), 3, 0, "b")
        With P.Forms.frmMain
            .LoadTasks()
            CollectionAssert.AreEqual({Day}, .clnCalendar.BoldedDates.Select(Function(d) d.Date))
            .btnTasks.PerformClick()
            .lsvTasks.Items(1).Selected = True
            Assert.IsFalse(.btnGoto.Enabled)
            .lsvTasks.Items(1).Selected = False
            .lsvTasks.Items(0).Selected = True
            ' Goto switches to the calendar, selects the task's day and lists that day's tasks.
            .btnGoto.PerformClick()
            Assert.IsTrue(.grpCalendar.Visible)
            Assert.AreEqual(Day, .clnCalendar.SelectionStart.Date)
            CollectionAssert.AreEqual({"Tarihli"}, Names(.lsvTasksCal))
        End With
    End Sub
End Class
