Public Class frmPassword
    Dim AddTaskMode As Boolean
    ''' <summary>
    ''' Stores the mode that OK acts on and matches the prompt to it: True opens the add-task form
    ''' after a correct password, and False exits the application.
    ''' </summary>
    Public Sub Init(ByVal AddTask As Boolean)
        AddTaskMode = AddTask
        If AddTask = True Then
            lblPassword.Text = "Görev ekleyebilmek için şifre girmelisiniz."
        Else
            lblPassword.Text = "Lütfen Çıkış için şifre girin:"
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' A wrong password only shows an error box and keeps this form open, so the user can try
        ' again.
        If PasswordVerification(txtPassword.Text) = True Then
            If AddTaskMode = True Then
                Dim f As New frmAddTask
                f.Show()
                Me.Close()
            Else
                ' Hides the tray icon before exiting so it does not stay in the notification area.
                frmTray.ntiTray.Visible = False
                Application.Exit()
            End If
        Else
            MsgBox("Yanlış Şifre", MsgBoxStyle.Critical, "FastShoutDownTimer")
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
