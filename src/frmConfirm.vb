Public Class frmConfirm
    Dim TaskID As Integer
    ''' <summary>
    ''' Seconds until the task confirms itself; only counted when the task's AutoConfirm is not 0.
    ''' </summary>
    Dim SecondsLeft As Integer
    Public Sub Init(ByVal TaskIndex As Integer)
        TaskID = TaskIndex
        With mdlTasks.Tasks(TaskIndex)
            lblName.Text = .Name
            lblMessage.Text = .PromptMessage
            SecondsLeft = .AutoConfirm
        End With
        If Not SecondsLeft = 0 Then
            ShowSecondsLeft()
            lblAutoConfirm.Visible = True
            tmrAutoConfirm.Enabled = True
        End If
    End Sub

    Private Sub ShowSecondsLeft()
        lblAutoConfirm.Text = SecondsLeft & " saniye sonra otomatik onaylanacak..."
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        tmrAutoConfirm.Enabled = False
        ' The sound and the prompt have already been done, so the task runs without them.
        RunTask(TaskID, False)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        tmrAutoConfirm.Enabled = False
        Me.Close()
    End Sub

    Private Sub tmrAutoConfirm_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrAutoConfirm.Tick
        SecondsLeft -= 1
        ShowSecondsLeft()
        If SecondsLeft <= 0 Then btnOk_Click(Nothing, Nothing)
    End Sub
End Class
