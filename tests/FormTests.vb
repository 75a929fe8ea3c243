' Drives the program's own default forms (My.Forms) under Xvfb, as a user clicks them.
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' Calling Dispose here as well means each test starts with fresh forms, no password file and
    ''' default settings, even after a crashed run.
    ''' </summary>
    Public Sub New()
        Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Assigning Nothing disposes the default instance, so the next read creates a new form
        ' whose Load runs again.
        MyProject.Forms.frmMain = Nothing
        MyProject.Forms.frmHelp = Nothing
        MyProject.Forms.frmSetLock = Nothing
        MyProject.Forms.frmSet = Nothing
        ' File.Delete does not throw for a missing file; this is the path Tools uses.
        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "PassWord.txt"))
        MySettings.Default.Reset()
    End Sub

    ' Calls a protected On... method, which raises the event that the form handles.
    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        ' NonPublic with Instance is needed because On... methods are protected; e is passed as
        ' the only argument.
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ' Opens a modal dialog with open and runs act inside its loop; act must close it.
    Private Shared Sub InDialog(ByVal open As Action, ByVal act As Action(Of Form))
        Dim failure As Exception = Nothing
        ' A WinForms timer ticks only while a message loop runs, so it is started before open,
        ' which blocks inside the dialog's modal loop.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               ' Stopped first so act runs once per dialog.
                               t.Stop()
                               Dim dialog As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                               Try
                                   act(dialog)
                               Catch ex As Exception
                                   ' An exception thrown in a Tick handler would surface through
                                   ' the message loop, so it is kept, the dialog closed so open
                                   ' returns, then rethrown.
                                   failure = ex
                                   dialog.Close()
                               End Try
                           End Sub
        t.Start()
        open()
        t.Dispose()
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>
    ''' Fills both boxes, as a user types the password and its confirmation.
    ''' </summary>
    Private Shared Sub TypePassWord(ByVal first As String, ByVal second As String)
        MyProject.Forms.frmSet.txtPassWord1.Text = first
        MyProject.Forms.frmSet.txtPassWord2.Text = second
    End Sub

    <Fact>
    Sub StartShowsSavedPassWordAndReadiesLockScreenHidden()
        Dim f As frmSet = MyProject.Forms.frmSet
        f.Show()
        Assert.Equal("", f.txtPassWord1.Text)
        TypePassWord("1234", "1234")
        f.btnSave.PerformClick()
        ' Discarding all three forms makes the next frmSet run its start-up again, now with a
        ' saved file; LockMessage is set without Save.
        MyProject.Forms.frmSet = Nothing
        MyProject.Forms.frmSetLock = Nothing
        MyProject.Forms.frmMain = Nothing
        MySettings.Default.LockMessage = "午休中"

        f = MyProject.Forms.frmSet
        f.Show()
        Assert.Equal("1234", f.txtPassWord1.Text)
        Assert.Equal("1234", f.txtPassWord2.Text)
        ' Start-up must fill the lock label from the current setting yet leave both the lock form
        ' and frmSetLock hidden.
        Assert.False(MyProject.Forms.frmSetLock.Visible)
        Assert.Equal("午休中", MyProject.Forms.frmMain.lblLock.Text)
        Assert.False(MyProject.Forms.frmMain.Visible)
    End Sub

    <Fact>
    Sub SaveButtonAndMenuCheckThenKeepPassWord()
        Dim f As frmSet = MyProject.Forms.frmSet
        f.Show()
        Dim saved As String = ""
        For Each save As Action In {Sub() f.btnSave.PerformClick(), Sub() f.保存密码ToolStripMenuItem.PerformClick()}
            TypePassWord("123", "123")
            save()
            Assert.Equal("密码位数应大于4位", f.txtMessage.Text)
            TypePassWord("1234", "4321")
            save()
            Assert.Equal("两次密码不一样，请重新输入", f.txtMessage.Text)
            ' A mismatch clears both boxes.
            Assert.Equal("", f.txtPassWord1.Text & f.txtPassWord2.Text)
            ' The file still holds the last valid save: "" on the first pass, since GetText
            ' returns "" without a file, "abcd" on the second.
            Assert.Equal(saved, New Tools().GetText())
            ' saved grows from "abcd" to "abcdabcd", so the second pass shows the menu item really
            ' overwrites the file.
            saved &= "abcd"
            TypePassWord(saved, saved)
            save()
            Assert.Equal(saved, New Tools().GetText())
        Next
    End Sub

    <Fact>
    Sub LockChecksThenOnlyTheRightPassWordUnlocks()
        Dim f As frmSet = MyProject.Forms.frmSet
        f.Show()
        TypePassWord("123", "123")
        f.btnOk.PerformClick()
        Assert.Equal("密码位数应大于4位", f.txtMessage.Text)
        TypePassWord("1234", "1243")
        f.btnOk.PerformClick()
        Assert.Equal("两次密码不一样，请重新输入", f.txtMessage.Text)
        Assert.True(f.Visible)
        Assert.False(MyProject.Forms.frmMain.Visible)

        TypePassWord("1234", "1234")
        f.btnOk.PerformClick()
        Dim lock As frmMain = MyProject.Forms.frmMain
        Assert.False(f.Visible)
        Assert.True(lock.Visible)
        ' A wrong and an empty password each leave the lock up, show an error and clear the box.
        For Each wrong As String In {"9999", ""}
            lock.txtPassWord.Text = wrong
            lock.btnOk.PerformClick()
            Assert.True(lock.Visible)
            Assert.NotEqual("", lock.txtMessage.Text)
            Assert.Equal("", lock.txtPassWord.Text)
        Next
        ' The lock compares against frmSet's first password box, so "1234" hides it and brings
        ' frmSet back.
        lock.txtPassWord.Text = "1234"
        lock.btnOk.PerformClick()
        Assert.False(lock.Visible)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Sub RunAtLogOnIsSetAndRemoved()
        Dim f As frmSet = MyProject.Forms.frmSet
        f.Show()
        ' Registry.GetValue takes the full path with its root name and returns the given default,
        ' Nothing, when the value is absent.
        Dim run As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"
        ' LinkLabel has no PerformClick, so OnLinkClicked is raised directly with the label's
        ' first link.
        Raise(f.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0)))
        Assert.Equal("设置成功,安全提示请允许", f.txtMessage.Text)
        Assert.Equal("""" & Application.ExecutablePath & """ R=WinRun", CStr(Microsoft.Win32.Registry.GetValue(run, "邦宁电脑锁", Nothing)))
        Raise(f.LinkLabel2, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.LinkLabel2.Links(0)))
        Assert.Equal("取消成功", f.txtMessage.Text)
        Assert.Null(Microsoft.Win32.Registry.GetValue(run, "邦宁电脑锁", Nothing))
    End Sub

    <Fact>
    Sub LogOnStartGoesStraightToTheLockScreen()
        ' Call is needed because a statement cannot begin with New; the password is stored before
        ' start-up reads it.
        Call New Tools().SetText("5678")
        ' The argument that `mono part.exe R=WinRun` gives.
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(MyProject.Application, New ObjectModel.ReadOnlyCollection(Of String)({"R=WinRun"}))
        MyProject.Forms.frmSet.Show()
        Application.DoEvents()
        Dim lock As frmMain = MyProject.Forms.frmMain
        Assert.True(lock.Visible)
        Assert.False(MyProject.Forms.frmSet.Visible)
        ' "5678" works only because start-up read the password file into frmSet.
        lock.txtPassWord.Text = "5678"
        lock.btnOk.PerformClick()
        Assert.False(lock.Visible)
        Assert.True(MyProject.Forms.frmSet.Visible)
    End Sub

    <Fact>
    Sub LockScreenMessageIsEditedAndKept()
        Dim f As frmSet = MyProject.Forms.frmSet
        f.Show()
        ' The menu item opens the default frmSetLock modally; act must close it or open never
        ' returns.
        InDialog(Sub() f.定制锁屏界面ToolStripMenuItem.PerformClick(),
                 Sub(dialog)
                     Assert.Same(MyProject.Forms.frmSetLock, dialog)
                     MyProject.Forms.frmSetLock.txtLock.Text = "午休中"
                     MyProject.Forms.frmSetLock.btnSave.PerformClick()
                     dialog.Close()
                 End Sub)
        Assert.Equal("午休中", MyProject.Forms.frmMain.lblLock.Text)
        ' Reload rereads stored settings and drops in-memory values, so the message survives only
        ' if Save wrote it.
        MySettings.Default.Reload()
        MyProject.Forms.frmSetLock = Nothing
        MyProject.Forms.frmSetLock.Show()
        Assert.Equal("午休中", MyProject.Forms.frmSetLock.txtLock.Text)
    End Sub

    <Fact>
    Sub HelpDialogsShowTheirMessageAndClose()
        Dim f As frmSet = MyProject.Forms.frmSet
        f.Show()
        ' Each tuple holds the menu item, expected caption, a text fragment and the name of the
        ' button that closes the help dialog.
        Dim cases = {Tuple.Create(f.捐赠我们ToolStripMenuItem, "捐赠我们", "请捐赠我们", "btnOk"),
                     Tuple.Create(f.软件更新ToolStripMenuItem, "软件更新", "下载最新版本", "btnCancel"),
                     Tuple.Create(f.定制功能ToolStripMenuItem, "定制功能", "定制软件", "btnOk")}
        For Each c In cases
            InDialog(Sub() c.Item1.PerformClick(),
                     Sub(dialog)
                         Dim help As frmHelp = MyProject.Forms.frmHelp
                         Assert.Same(help, dialog)
                         Assert.Equal(c.Item2, help.Text)
                         Assert.Contains(c.Item3, help.RichTextBox1.Text)
                         CType(help.Controls(c.Item4), Button).PerformClick()
                     End Sub)
            Assert.False(MyProject.Forms.frmHelp.Visible)
        Next
    End Sub

    <Fact>
    Sub MessageClearsAfterThirtyTicksCountedFromItsLastChange()
        Dim f As frmSet = MyProject.Forms.frmSet
        f.Show()
        ' The real timer is stopped so only the ticks raised by hand count.
        f.TimeMessage.Stop()
        f.txtMessage.Text = "a"
        For i As Integer = 1 To 20
            Raise(f.TimeMessage, "OnTick", EventArgs.Empty)
        Next
        ' Changing the text after 20 ticks restarts the count: 29 more ticks keep "b", the 30th
        ' clears it.
        f.txtMessage.Text = "b"
        For i As Integer = 1 To 29
            Raise(f.TimeMessage, "OnTick", EventArgs.Empty)
        Next
        Assert.Equal("b", f.txtMessage.Text)
        Raise(f.TimeMessage, "OnTick", EventArgs.Empty)
        Assert.Equal("", f.txtMessage.Text)
        ' Text set again after a clear survives the next tick, since the count starts over.
        f.txtMessage.Text = "b"
        Raise(f.TimeMessage, "OnTick", EventArgs.Empty)
        Assert.Equal("b", f.txtMessage.Text)
    End Sub

    <Fact>
    Sub ExitAsksFirstAndOnlyYesEnds()
        Dim f As frmSet = MyProject.Forms.frmSet
        f.Show()
        ' No comes first because Yes ends the application.
        For Each answer As DialogResult In {DialogResult.No, DialogResult.Yes}
            Dim asked As String = ""
            InDialog(Sub() f.退出软件ToolStripMenuItem.PerformClick(),
                     Sub(dialog)
                         ' The message box shown here is a Form whose private msgbox_text field
                         ' holds its prompt.
                         asked = CStr(dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog))
                         ' Setting DialogResult on a modal form closes it, as InDialog requires.
                         dialog.DialogResult = answer
                     End Sub)
            Assert.Equal("是否退出？", asked)
            Assert.Equal(answer = DialogResult.No, f.Visible)
            ' Application.Exit leaves a quit message that would end the next dialog at once.
            Application.DoEvents()
        Next
    End Sub
End Class
