''' <summary>
''' Lets the user enter and confirm a password, shows status text that clears itself, and opens
''' helper forms from the menu. On load, the value from Tools.GetText fills both password boxes. The
''' OK button, the Save button and the save menu item each reject a password shorter than four
''' characters or two boxes that differ. OK then hides this form and shows frmMain, while Save
''' passes the password to Tools.SetText. A start argument of "R=WinRun" sends the user straight to
''' frmMain.
''' </summary>
Public Class frmSet
    ''' <summary>
    ''' Holds the message text the timer is currently counting for, so a change of text can be
    ''' detected.
    ''' </summary>
    Dim LastMessage As String = ""
    ''' <summary>
    ''' A message is cleared after this many ticks of the same text.
    ''' </summary>
    ReadOnly ClearTicks As Integer = 30
    Dim Ticks As Integer = 0
    Public Can As String = ""

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Example: "abc" has length 3 and is refused, while "abcd" has length 4 and passes.
        If txtPassWord1.Text.Length < 4 Then
            txtMessage.Text = "密码位数应大于4位"
            Exit Sub
        End If
        If txtPassWord1.Text <> txtPassWord2.Text Then
            txtMessage.Text = "两次密码不一样，请重新输入"
            ' Both boxes are emptied so the user must retype the pair.
            txtPassWord1.Text = ""
            txtPassWord2.Text = ""
            Exit Sub
        Else
            ' OK does not call Tools.SetText, so an edited password is only kept through Save or
            ' the menu item.
            Me.Hide()
            frmMain.Show()
        End If
    End Sub

    Private Sub TimeMessage_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeMessage.Tick
        If txtMessage.Text = "" Then
            Exit Sub
        End If
        ' A new text restarts the count, and so does the same text set again after it was cleared.
        If LastMessage <> txtMessage.Text Then
            Ticks = 0
            LastMessage = txtMessage.Text
        End If
        ' Example: on the tick after a new text appears, Ticks is reset to 0 and raised to 1, and
        ' the 30th such tick clears the text.
        Ticks = Ticks + 1
        If Ticks >= ClearTicks Then
            txtMessage.Text = ""
            LastMessage = ""
        End If
    End Sub

    Private Sub 退出软件ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出软件ToolStripMenuItem.Click

        If DialogResult.Yes = MessageBox.Show("是否退出？", Application.CompanyName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) Then
            Application.Exit()
        End If
    End Sub

    Private Sub 捐赠我们ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 捐赠我们ToolStripMenuItem.Click
        ' Closing first means ShowDialog is never called on an already visible form, which would
        ' throw; the default instance is recreated when it is next used.
        frmHelp.Close()
        frmHelp.Text = "捐赠我们"
        frmHelp.ShowDialog()
    End Sub

    Private Sub 软件更新ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 软件更新ToolStripMenuItem.Click
        frmHelp.Close()
        frmHelp.Text = "软件更新"
        frmHelp.ShowDialog()
    End Sub

    Private Sub 定制功能ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 定制功能ToolStripMenuItem.Click
        frmHelp.Close()
        frmHelp.Text = "定制功能"
        frmHelp.ShowDialog()
    End Sub
    Private Sub 超级口令ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmHelp.Close()
        frmHelp.Text = "超级口令"
        frmHelp.ShowDialog()
    End Sub


    Private Sub frmSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Show followed by Hide creates frmSetLock and runs its Load without leaving it on screen.
        frmSetLock.Show()
        frmSetLock.Hide()
        Dim tool As New Tools
        Dim PassWord As String = tool.GetText()
        txtPassWord1.Text = PassWord
        txtPassWord2.Text = PassWord
        '显示
        Try

            ' With no arguments, Item(0) throws and the empty Catch swallows it, so a normal start
            ' just leaves this form showing.
            If My.Application.CommandLineArgs.Item(0) = "R=WinRun" Then
                ' Hide in Load is undone when the start shows this form, so it hides after that.
                Me.BeginInvoke(New MethodInvoker(AddressOf Me.Hide))
                frmMain.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtPassWord1.Text.Length < 4 Then
            txtMessage.Text = "密码位数应大于4位"
            Exit Sub
        End If
        If txtPassWord1.Text <> txtPassWord2.Text Then
            txtMessage.Text = "两次密码不一样，请重新输入"
            txtPassWord1.Text = ""
            txtPassWord2.Text = ""
            Exit Sub
        End If
        Dim tool As New Tools
        ' Unlike OK, Save keeps this form open.
        tool.SetText(txtPassWord1.Text)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim tool As New Tools
        tool.OnWindowsRun()
        txtMessage.Text = "设置成功,安全提示请允许"
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim tool As New Tools
        tool.NoOnWindowsRun()
        txtMessage.Text = "取消成功"
    End Sub

    ''' <summary>
    ''' Repeats the checks and the save of btnSave_Click, so a change to one should also be made to
    ''' the other.
    ''' </summary>
    Private Sub 保存密码ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存密码ToolStripMenuItem.Click
        If txtPassWord1.Text.Length < 4 Then
            txtMessage.Text = "密码位数应大于4位"
            Exit Sub
        End If
        If txtPassWord1.Text <> txtPassWord2.Text Then
            txtMessage.Text = "两次密码不一样，请重新输入"
            txtPassWord1.Text = ""
            txtPassWord2.Text = ""
            Exit Sub
        End If
        Dim tool As New Tools
        tool.SetText(txtPassWord1.Text)
    End Sub

    Private Sub 定制锁屏界面ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 定制锁屏界面ToolStripMenuItem.Click
        ' Uses the same close-then-ShowDialog order as the help items, so the form always opens as
        ' a fresh modal dialog.
        frmSetLock.Close()
        frmSetLock.ShowDialog()
    End Sub
End Class
