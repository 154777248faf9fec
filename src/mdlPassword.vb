' Stores and checks a password kept, in encoded form, in the StartupObject value under the current
' user's Software\TasksScheduler registry key. SetPassword writes the encoded text, PasswordSet
' reports whether a non-empty value exists, and PasswordVerification encodes a candidate and
' compares strings, so all three depend on EncryptPassword giving the same output for the same
' input.
Imports Microsoft.Win32

Module mdlPassword

    Public Function PasswordSet() As Boolean
        Dim objRegistry As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\TasksScheduler", True)
        If objRegistry IsNot Nothing Then
            ' A missing value defaults to the empty string, so a value that was never written and
            ' an empty value both count as unset.
            If objRegistry.GetValue("StartupObject", "").ToString = "" Then
                PasswordSet = False
            Else
                PasswordSet = True
            End If
            objRegistry.Close()
        Else
            PasswordSet = False
        End If
    End Function

    Public Function PasswordVerification(ByVal Password As String) As Boolean
        Dim objRegistry As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\TasksScheduler", True)
        ' Only the encoded forms are compared; the stored text is never turned back into a
        ' password.
        If objRegistry.GetValue("StartupObject").ToString = _
            EncryptPassword(Password) Then
            PasswordVerification = True
        Else
            PasswordVerification = False
        End If
        objRegistry.Close()
    End Function

    Public Password As String

    Public Sub SetPassword(ByVal Password As String)
        Dim objRegistry As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\TasksScheduler", True)
        If objRegistry IsNot Nothing Then
            objRegistry.SetValue("StartupObject", EncryptPassword(Password))
        Else
            ' CreateSubKey returns the key open for writing, so the same SetValue call works on
            ' both branches.
            objRegistry = Registry.CurrentUser.CreateSubKey("Software\TasksScheduler")
            objRegistry.SetValue("StartupObject", EncryptPassword(Password))
        End If
        objRegistry.Close()
    End Sub

    ''' <summary>
    ''' Each output character code is a password character code plus the code of the matching key
    ''' character, less 255 when the sum passes 255; the 16 key characters repeat in turn. For
    ''' example, '-' (45) plus 'a' (97) gives code 142.
    ''' </summary>
    Private Function EncryptPassword(ByVal Password As String) As String
        Dim TmpStr As String
        Dim I As Integer
        Dim KeyStr As String
        Dim KeyIndex As Integer = 1
        KeyStr = "-TasksScheduler-"
        TmpStr = ""

        For I = 1 To Password.Length
            If Asc(Mid$(KeyStr, KeyIndex, 1)) + Asc(Mid$(Password, I, 1)) > 255 Then
                TmpStr = TmpStr + _
                    Chr(Asc(Mid$(KeyStr, KeyIndex, 1)) + _
                    (Asc(Mid$(Password, I, 1))) - 255)
            Else
                TmpStr = TmpStr + _
                    Chr(Asc(Mid$(KeyStr, KeyIndex, 1)) + _
                    (Asc(Mid$(Password, I, 1))))
            End If

            KeyIndex = KeyIndex + 1
            If KeyIndex > KeyStr.Length Then KeyIndex = 1
        Next I

        Return TmpStr

    End Function

End Module
