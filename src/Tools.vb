''' <summary>
''' Keeps the unlock password in a text file beside the executable, and adds or removes a
''' current-user Run registry value that starts the program at logon with the R=WinRun argument.
''' </summary>
Public Class Tools
    '密码保存在程序目录下的文本文件中
    ReadOnly PassFile As String = IO.Path.Combine(Application.StartupPath, "PassWord.txt")
    '开机启动的注册表位置
    ReadOnly RunKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"
    ReadOnly RunName As String = "邦宁电脑锁"

    Public Function GetText() As String
        ' A missing file reads as an empty password.
        If Not IO.File.Exists(PassFile) Then
            Return ""
        End If
        Return IO.File.ReadAllText(PassFile)
    End Function

    Public Sub SetText(ByVal PassWord As String)
        IO.File.WriteAllText(PassFile, PassWord)
    End Sub

    '开机后带参数 R=WinRun 启动，直接锁屏
    Public Sub OnWindowsRun()
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RunKey)
        key.SetValue(RunName, """" & Application.ExecutablePath & """ R=WinRun")
        key.Close()
    End Sub

    Public Sub NoOnWindowsRun()
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RunKey)
        ' False makes removing an absent value quiet instead of throwing.
        key.DeleteValue(RunName, False)
        key.Close()
    End Sub
End Class
