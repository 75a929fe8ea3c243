Public Class frmMain

    '解锁按钮：密码与设置界面中的密码相同时解锁
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If txtPassWord.Text = "" Or txtPassWord.Text <> frmSet.txtPassWord1.Text Then
            txtMessage.Text = "密码错误，请重新输入"
            txtPassWord.Text = ""
            Exit Sub
        End If
        ' Hidden, not closed, so the message that frmSetLock set stays for the next lock.
        txtPassWord.Text = ""
        txtMessage.Text = ""
        Me.Hide()
        frmSet.Show()
    End Sub
End Class
