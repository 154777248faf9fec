Imports System.Runtime.InteropServices

''' <summary>
''' The Shutdown, Restart and LogOff calls below go through ExitWindows, which enables the shutdown
''' privilege on this process's token before calling ExitWindowsEx.
''' </summary>
Module modToken
    Private Const TOKEN_ADJUST_PRIVILEGES As Integer = &H20
    Private Const TOKEN_QUERY As Integer = &H8
    Private Const SE_PRIVILEGE_ENABLED As Integer = &H2
    Private Const SE_SHUTDOWN_NAME As String = "SeShutdownPrivilege"

    Private Const EWX_LOGOFF As Integer = &H0
    Private Const EWX_SHUTDOWN As Integer = &H1
    Private Const EWX_REBOOT As Integer = &H2
    Private Const EWX_POWEROFF As Integer = &H8

    ''' <summary>
    ''' Sequential layout with Pack 4 puts the 8-byte Luid straight after the 4-byte count, at
    ''' offset 4. The struct then holds one privilege entry, matching the PrivilegeCount of 1 set in
    ''' ExitWindows.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=4)> _
    Private Structure TOKEN_PRIVILEGES
        Dim PrivilegeCount As Integer
        Dim Luid As Long
        Dim Attributes As Integer
    End Structure

    Private Declare Function OpenProcessToken Lib "advapi32.dll" (ByVal ProcessHandle As IntPtr, ByVal DesiredAccess As Integer, ByRef TokenHandle As IntPtr) As Boolean
    Private Declare Function LookupPrivilegeValue Lib "advapi32.dll" Alias "LookupPrivilegeValueA" (ByVal lpSystemName As String, ByVal lpName As String, ByRef lpLuid As Long) As Boolean
    Private Declare Function AdjustTokenPrivileges Lib "advapi32.dll" (ByVal TokenHandle As IntPtr, ByVal DisableAllPrivileges As Boolean, ByRef NewState As TOKEN_PRIVILEGES, ByVal BufferLength As Integer, ByVal PreviousState As IntPtr, ByVal ReturnLength As IntPtr) As Boolean
    Private Declare Function ExitWindowsEx Lib "user32.dll" (ByVal uFlags As Integer, ByVal dwReason As Integer) As Boolean

    ''' <summary>
    ''' Enables the shutdown privilege on this process's token, then asks Windows to end the
    ''' session with the given flags. A refused request raises an error for RunTask's balloon.
    ''' </summary>
    Private Sub ExitWindows(ByVal Flags As Integer)
        Dim Token As IntPtr
        Dim Privileges As TOKEN_PRIVILEGES
        ' If the token cannot be opened, the privilege step is skipped but ExitWindowsEx is still
        ' tried.
        If OpenProcessToken(System.Diagnostics.Process.GetCurrentProcess.Handle, TOKEN_ADJUST_PRIVILEGES Or TOKEN_QUERY, Token) Then
            Privileges.PrivilegeCount = 1
            Privileges.Attributes = SE_PRIVILEGE_ENABLED
            LookupPrivilegeValue("", SE_SHUTDOWN_NAME, Privileges.Luid)
            AdjustTokenPrivileges(Token, False, Privileges, 0, IntPtr.Zero, IntPtr.Zero)
        End If
        ' A Win32Exception built with no arguments takes its message from the last Win32 error
        ' code.
        If Not ExitWindowsEx(Flags, 0) Then Throw New System.ComponentModel.Win32Exception()
    End Sub

    Public Sub Shutdown()
        ' EWX_SHUTDOWN Or EWX_POWEROFF is 0x1 Or 0x8 = 0x9, the flags the shutdown test expects in
        ' its log.
        ExitWindows(EWX_SHUTDOWN Or EWX_POWEROFF)
    End Sub

    Public Sub Restart()
        ExitWindows(EWX_REBOOT)
    End Sub

    Public Sub LogOff()
        ' EWX_LOGOFF is 0, so no flag bits are set and only the session ends.
        ExitWindows(EWX_LOGOFF)
    End Sub
End Module
