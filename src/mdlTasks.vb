''' <summary>
''' Keeps the scheduled tasks in the shared Tasks array, saves them to tasks.dat in the program
''' folder, formats them for display and carries out their actions. ReadTasks fills the array
''' through AddNewTask, the other editing methods change it by index, and a change lasts only once
''' UpdateTasks rewrites the whole file from the array. RunTask may disable and save a one-time
''' task, then plays its sound and either hands the task to a confirmation form or performs the
''' action.
''' </summary>
Module mdlTasks
    ''' <summary>
    ''' Type chooses how WhenDate is read and shown, and TaskType with ActionType chooses what
    ''' RunTask does with ActionString.
    ''' </summary>
    Public Structure Task
        Dim Name As String
        Dim Type As Integer  'Type=0 : WhenDate.Month/WhenDate.Day/WhenDate.Year WhenDate.Hour & ":" & WhenDate.Minute
        'Type=1 : WhenDate.Month/WhenDate.Day/WhenDate.Year
        'Type=2 : Her Gün WhenDate.Hour & ":" & WhenDate.Minute
        'Type=3 : Bilgisayar Açıldığında...
        
        Dim WhenDate As Date 'SAAT DAKİKA YIL AY GÜN HALİNDE TUTULUR
        Dim Enabled As Boolean
        Dim One_Time As Boolean
        Dim SoundEnabled As Boolean
        Dim SoundFile As String
        Dim Prompt As Boolean
        Dim PromptMessage As String
        Dim AutoConfirm As Integer
        Dim TaskType As Integer
        'TaskType=0 : PC Shutdown
        'TaskType=1 : Run
        'TaskType=2 : TaskManager Killer
        'TaskType=3 : Message
        'TaskType=4 : File
        Dim ActionType As Integer
        ''' <summary>
        ''' Holds a batch script, a process name, message text, one path, or two paths joined by
        ''' '|', depending on TaskType and ActionType.
        ''' </summary>
        Dim ActionString As String
    End Structure

    'ActionType=0 : PC Kapat
    'ActionType=1 : Yeniden Başlat
    'ActionType=2 : Oturumu Kapat

    'ActionType=0 : Çalıştır
    'ActionType=0 : Görev Yöneticisi Kapatma
    'ActionType=0 : Kopyalama

    Public Tasks() As Task

    ''' <summary>
    ''' Appends a task by growing the array one element. Task is a structure, so the returned value
    ''' is a copy that does not change the array.
    ''' </summary>
    Public Function AddNewTask(ByVal Name As String, ByVal Type As Integer, ByVal WhenDate As Date, _
                               ByVal Enabled As Boolean, ByVal One_Time As Boolean, _
                               ByVal SoundEnabled As Boolean, ByVal SoundFile As String, _
                               ByVal Prompt As Boolean, ByVal PromptMessage As String, _
                               ByVal AutoConfirm As Integer, _
                               ByVal TaskType As Integer, _
                               ByVal ActionType As Integer, ByVal ActionString As String) As Task
        Dim TaskIndex As Integer
        ' After RemoveTask takes out the last task, the array is empty rather than Nothing, and
        ' the Else branch then gives index 0.
        If Tasks Is Nothing Then
            TaskIndex = 0
            ReDim Tasks(TaskIndex)
        Else
            TaskIndex = Tasks.Length
            ReDim Preserve Tasks(TaskIndex)
        End If
        Tasks(TaskIndex).Name = Name
        Tasks(TaskIndex).Type = Type
        Tasks(TaskIndex).WhenDate = WhenDate
        Tasks(TaskIndex).Enabled = Enabled
        Tasks(TaskIndex).One_Time = One_Time
        Tasks(TaskIndex).SoundEnabled = SoundEnabled
        Tasks(TaskIndex).SoundFile = SoundFile
        Tasks(TaskIndex).Prompt = Prompt
        Tasks(TaskIndex).PromptMessage = PromptMessage
        Tasks(TaskIndex).AutoConfirm = AutoConfirm
        Tasks(TaskIndex).TaskType = TaskType
        Tasks(TaskIndex).ActionType = ActionType
        Tasks(TaskIndex).ActionString = ActionString
        Return Tasks(TaskIndex)
    End Function

    ''' <summary>
    ''' Overwrites every field of an existing task; TaskIndex must already be in the array.
    ''' </summary>
    Public Function EditTask(ByVal TaskIndex As Integer, ByVal Name As String, ByVal Type As Integer, ByVal WhenDate As Date, _
                               ByVal Enabled As Boolean, ByVal One_Time As Boolean, _
                               ByVal SoundEnabled As Boolean, ByVal SoundFile As String, _
                               ByVal Prompt As Boolean, ByVal PromptMessage As String, _
                               ByVal AutoConfirm As Integer, _
                               ByVal TaskType As Integer, _
                               ByVal ActionType As Integer, ByVal ActionString As String) As Task
        Tasks(TaskIndex).Name = Name
        Tasks(TaskIndex).Type = Type
        Tasks(TaskIndex).WhenDate = WhenDate
        Tasks(TaskIndex).Enabled = Enabled
        Tasks(TaskIndex).One_Time = One_Time
        Tasks(TaskIndex).SoundEnabled = SoundEnabled
        Tasks(TaskIndex).SoundFile = SoundFile
        Tasks(TaskIndex).Prompt = Prompt
        Tasks(TaskIndex).PromptMessage = PromptMessage
        Tasks(TaskIndex).AutoConfirm = AutoConfirm
        Tasks(TaskIndex).TaskType = TaskType
        Tasks(TaskIndex).ActionType = ActionType
        Tasks(TaskIndex).ActionString = ActionString
        Return Tasks(TaskIndex)
    End Function

    Public Sub RemoveTask(ByVal TaskIndex As Integer)
        ' Shifts later tasks down one slot, then drops the last slot. With three tasks and
        ' TaskIndex 0, slots 0 and 1 receive tasks 1 and 2 and the array shrinks to two.
        For I As Integer = TaskIndex To Tasks.Length - 2
            Tasks(I) = Tasks(I + 1)
        Next
        ReDim Preserve Tasks(Tasks.Length - 2)
    End Sub

    ''' <summary>
    ''' Appends the tasks from tasks.dat to the array without clearing it first; nothing happens
    ''' when the file is absent.
    ''' </summary>
    Public Sub ReadTasks()
        ' Each entry is one character, so the text splits at every ChrW(1) and ChrW(2); names,
        ' paths and messages must not contain either.
        Dim Separators() As String = {ChrW(1), ChrW(2), ChrW(1)}
        Dim I As Integer
        If My.Computer.FileSystem.FileExists(AppDomain.CurrentDomain.BaseDirectory & "tasks.dat") Then
            Dim Fields() As String = My.Computer.FileSystem.ReadAllText(AppDomain.CurrentDomain.BaseDirectory & "tasks.dat") _
                                    .Split(Separators, StringSplitOptions.RemoveEmptyEntries)
            ' Every field starts with the '|' written by UpdateTasks, so empty values survive
            ' RemoveEmptyEntries, and Mid(..., 2) strips it. Fields come in groups of 13 in Task
            ' order; I = I + 12 plus the loop's own step moves to the next group, and a field
            ' count that is not a multiple of 13 raises an index error.
            For I = 0 To Fields.Length - 1
                AddNewTask(Mid(Fields(I), 2), CInt(Mid(Fields(I + 1), 2)), CDate(Mid(Fields(I + 2), 2)), CBool(Mid(Fields(I + 3), 2)), CBool(Mid(Fields(I + 4), 2)), _
                           CBool(Mid(Fields(I + 5), 2)), _
                           Mid(Fields(I + 6), 2), _
                           CBool(Mid(Fields(I + 7), 2)), _
                           Mid(Fields(I + 8), 2), _
                           CInt(Mid(Fields(I + 9), 2)), _
                           CInt(Mid(Fields(I + 10), 2)), _
                           CInt(Mid(Fields(I + 11), 2)), _
                           Mid(Fields(I + 12), 2))
                I = I + 12
            Next
        End If
    End Sub

    ''' <summary>
    ''' Replaces tasks.dat with the whole array, writing each field as '|' plus its text, with
    ''' ChrW(1) between fields and between tasks, which is the layout ReadTasks splits; an empty
    ''' array writes an empty file.
    ''' </summary>
    Public Sub UpdateTasks()
        Dim FieldSeparator As String
        Dim First_Task As Boolean = True
        Dim NewData As String = ""
        FieldSeparator = ChrW(1) & "|"

        For Each T As Task In Tasks
            If First_Task = False Then
                NewData = NewData & FieldSeparator
            End If

            ' Only the first field in the file gets its '|' here; every later field gets it from
            ' the end of FieldSeparator.
            If First_Task = True Then
                NewData = NewData & "|"
            End If

            NewData = NewData & T.Name & FieldSeparator
            NewData = NewData & T.Type & FieldSeparator
            ' Writes the date between '#' marks with a 12-hour time, an AM/PM designator and
            ' seconds always 00; the date separator and designator come from the current culture.
            NewData = NewData & T.WhenDate.ToString("\#%M/dd/yyyy hh:mm:00 tt\#") & FieldSeparator
            NewData = NewData & CStr(T.Enabled) & FieldSeparator
            NewData = NewData & CStr(T.One_Time) & FieldSeparator

            NewData = NewData & CStr(T.SoundEnabled) & FieldSeparator
            NewData = NewData & T.SoundFile & FieldSeparator

            NewData = NewData & CStr(T.Prompt) & FieldSeparator
            NewData = NewData & T.PromptMessage & FieldSeparator
            NewData = NewData & CStr(T.AutoConfirm) & FieldSeparator

            NewData = NewData & CStr(T.TaskType) & FieldSeparator
            NewData = NewData & CStr(T.ActionType) & FieldSeparator
            ' The last field of a task has no separator; the next task's separator or the end of
            ' the text closes it.
            NewData = NewData & T.ActionString

            First_Task = False
        Next
        My.Computer.FileSystem.WriteAllText(AppDomain.CurrentDomain.BaseDirectory & "tasks.dat", NewData, False)
    End Sub

    ''' <summary>
    ''' Types 0 to 2 show only the parts of WhenDate their type uses, with literal letters escaped
    ''' by backslashes; type 3 ignores WhenDate, and any other type gives Error.
    ''' </summary>
    Public Function TimeToString(ByVal Type As Integer, ByVal WhenDate As Date) As String
        Select Case Type
            Case 0
                Return WhenDate.ToString("MM/dd/yyyy\ \- HH:mm")
            Case 1
                Return WhenDate.ToString("MM/dd/yyyy\ \p\c \a\ç\ı\l\ı\ş\t\a")
            Case 2
                Return WhenDate.ToString("\h\e\r\g\ü\n\ HH:mm")
            Case 3
                Return "Bilgisayar Açıldığında..."
        End Select
        Return "Error"
    End Function

    ''' <summary>
    ''' Types 1 and 2 ignore ActionType. For other types, an ActionType with no label leaves the
    ''' inner Select without returning, so control reaches the final Error.
    ''' </summary>
    Public Function ActionToString(ByVal TaskType As Integer, ByVal ActionType As Integer) As String
        Select Case TaskType
            Case 0
                Select Case ActionType
                    Case 0
                        Return "PC Kapat"
                    Case 1
                        Return "Yeniden Başlat"
                    Case 2
                        Return "Oturumu Kapat"
                End Select
            Case 1
                Return "Çalıştır"
            Case 2
                Return "Görev Yöneticisi Kapatma"
            Case 3
                Select Case ActionType
                    Case 0
                        Return "Balon Mesaj"
                    Case 1
                        Return "Mesaj Kutusu"
                End Select
            Case 4
                Select Case ActionType
                    Case 0
                        Return "Kopyalama"
                    Case 1
                        Return "İsim Değiştirme"
                    Case 2
                        Return "Dosya Silme"
                End Select
        End Select
        Return "Error"
    End Function

    ''' <summary>
    ''' With NeedConfirm False, the sound and the confirmation form are skipped and the action runs
    ''' at once. Any exception outside the sound step ends in an error balloon naming the task.
    ''' </summary>
    Public Sub RunTask(ByVal TaskIndex As Integer, Optional ByVal NeedConfirm As Boolean = True)
        Try
            ' A one-time task is disabled and saved before its action, so it stays disabled even
            ' if the action fails or waits for confirmation.
            If Tasks(TaskIndex).One_Time Then
                Tasks(TaskIndex).Enabled = False
                UpdateTasks()
            End If

            If NeedConfirm Then
                Try
                    If Tasks(TaskIndex).SoundEnabled Then
                        ' Values 1 to 4 pick a wave file from the sound folder, and any other
                        ' value is used as a path; playback errors are swallowed so they never
                        ' stop the action.
                        Select Case Tasks(TaskIndex).SoundFile
                            Case "1"
                                My.Computer.Audio.Play(AppDomain.CurrentDomain.BaseDirectory & "sound\1.wav")
                            Case "2"
                                My.Computer.Audio.Play(AppDomain.CurrentDomain.BaseDirectory & "sound\2.wav")
                            Case "3"
                                My.Computer.Audio.Play(AppDomain.CurrentDomain.BaseDirectory & "sound\3.wav")
                            Case "4"
                                My.Computer.Audio.Play(AppDomain.CurrentDomain.BaseDirectory & "sound\4.wav")
                            Case Else
                                My.Computer.Audio.Play(Tasks(TaskIndex).SoundFile)
                        End Select
                    End If
                Catch : End Try
            End If

            ' Message tasks never go to frmConfirm. For other tasks with Prompt set, the form gets
            ' the task index and this call returns without running the action.
            If NeedConfirm And Tasks(TaskIndex).Prompt And Not Tasks(TaskIndex).TaskType = 3 Then
                Dim NewConfirm As New frmConfirm
                NewConfirm.Init(TaskIndex)
                NewConfirm.Show()
                Exit Sub
            End If

            Select Case Tasks(TaskIndex).TaskType
                Case 0 'PC Shutdown
                    Select Case Tasks(TaskIndex).ActionType
                        Case 0
                            modToken.Shutdown()
                        Case 1
                            modToken.Restart()
                        Case 2
                            modToken.LogOff()
                    End Select
                Case 1 'Run
                    My.Computer.FileSystem.WriteAllText(AppDomain.CurrentDomain.BaseDirectory & "run.bat", Tasks(TaskIndex).ActionString, False)
                    ' The command interpreter reads the batch file while it runs, so the file is
                    ' deleted when the process has ended.
                    Dim RunProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(AppDomain.CurrentDomain.BaseDirectory & "run.bat")
                    AddHandler RunProcess.Exited, Sub() System.IO.File.Delete(AppDomain.CurrentDomain.BaseDirectory & "run.bat")
                    RunProcess.EnableRaisingEvents = True
                Case 2 'TaskManager Kill
                    ' Only the first process with that name is killed; when none runs, indexing
                    ' the empty array raises an error that the outer Catch handles.
                    System.Diagnostics.Process.GetProcessesByName(Tasks(TaskIndex).ActionString)(0).Kill()
                Case 3 'Message
                    If Tasks(TaskIndex).ActionType = 0 Then
                        ' ActionType 0 shows a balloon on the frmTray icon; any other value shows
                        ' a message box.
                        frmTray.ntiTray.ShowBalloonTip(0, "FastShoutDownTimer", Tasks(TaskIndex).ActionString, ToolTipIcon.Info)
                    Else
                        MsgBox(Tasks(TaskIndex).ActionString, MsgBoxStyle.Information, "FastShoutDownTimer")
                    End If
                Case 4 'File
                    Select Case Tasks(TaskIndex).ActionType
                        Case 0
                            ' The text before '|' is the source path; for a rename, the text after
                            ' it is passed as the new name.
                            My.Computer.FileSystem.CopyFile(Tasks(TaskIndex).ActionString.Split("|".ToCharArray)(0), _
                                                            Tasks(TaskIndex).ActionString.Split("|".ToCharArray)(1))
                        Case 1
                            My.Computer.FileSystem.RenameFile(Tasks(TaskIndex).ActionString.Split("|".ToCharArray)(0), _
                                                              Tasks(TaskIndex).ActionString.Split("|".ToCharArray)(1))
                        Case 2
                            My.Computer.FileSystem.DeleteFile(Tasks(TaskIndex).ActionString)
                    End Select
            End Select

        Catch
            frmTray.ntiTray.ShowBalloonTip(0, "FastShoutDownTimer - Error", "Hata! Çalıştırılamadı..." & "'" & Tasks(TaskIndex).Name & "'" & " task.", _
                                           ToolTipIcon.Error)
        End Try

    End Sub
End Module
