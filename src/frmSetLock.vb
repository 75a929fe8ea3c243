''' <summary>
''' Edits the lock-screen message kept in user settings: loading shows it, saving persists it, and
''' both copy it to frmMain's label so the lock screen shows it.
''' </summary>
Public Class frmSetLock

    '读出保存的锁屏消息，并显示到锁屏界面
    Private Sub frmSetLock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtLock.Text = My.Settings.LockMessage
        frmMain.lblLock.Text = txtLock.Text
    End Sub

    '保存按钮
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        My.Settings.LockMessage = txtLock.Text
        My.Settings.Save()
        frmMain.lblLock.Text = txtLock.Text
    End Sub
End Class
