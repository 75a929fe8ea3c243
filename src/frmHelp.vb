''' <summary>
''' Help dialog that picks its message from the form's caption when it loads; both buttons only
''' close it.
''' </summary>
Public Class frmHelp

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SetMessage()
    End Sub

    Public Sub SetMessage()
        ' Set the caption before the form loads. An empty caption gets a default message, and a
        ' caption matching no case leaves the text box as it was.
        Select Case Me.Text
            Case "捐赠我们"
                RichTextBox1.Text = "欢迎使用本软件，本软件完全免费，请捐赠我们。" & vbCrLf & "支付宝帐号:donate@mail.example"
            Case "软件更新"
                RichTextBox1.Text = "欢迎使用本软件，如果你有什么建议或者意见，或者需要下载最新版本的软件，请到QQ群100000000 群文件下载"
            Case "定制功能"
                RichTextBox1.Text = "欢迎使用本软件，有任何问题请联系QQ10000001，如果当前软件不能满足你的需要，可以联系我们定制软件！"
            Case ""
                RichTextBox1.Text = "欢迎使用本软件，有任何问题请联系QQ10000001，如果软件不能满足你的需要，可以联系我们定制软件！"
        End Select
    End Sub
    '取消按钮
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    '确定按钮
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' OK does the same as Cancel.
        Me.Close()
    End Sub

End Class
