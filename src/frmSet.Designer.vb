<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSet
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSet))
        Me.btnOk = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPassWord1 = New System.Windows.Forms.TextBox()
        Me.txtPassWord2 = New System.Windows.Forms.TextBox()
        Me.txtMessage = New System.Windows.Forms.Label()
        Me.TimeMessage = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存密码ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.退出软件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.定制锁屏界面ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.帮助ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.捐赠我们ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.软件更新ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.定制功能ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnOk.Location = New System.Drawing.Point(185, 113)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(109, 39)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "锁屏"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(29, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "锁屏密码:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(29, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "再次输入:"
        '
        'txtPassWord1
        '
        Me.txtPassWord1.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtPassWord1.Location = New System.Drawing.Point(121, 43)
        Me.txtPassWord1.Name = "txtPassWord1"
        Me.txtPassWord1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassWord1.Size = New System.Drawing.Size(173, 29)
        Me.txtPassWord1.TabIndex = 3
        '
        'txtPassWord2
        '
        Me.txtPassWord2.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtPassWord2.Location = New System.Drawing.Point(121, 78)
        Me.txtPassWord2.Name = "txtPassWord2"
        Me.txtPassWord2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassWord2.Size = New System.Drawing.Size(173, 29)
        Me.txtPassWord2.TabIndex = 4
        '
        'txtMessage
        '
        Me.txtMessage.AutoSize = True
        Me.txtMessage.Font = New System.Drawing.Font("宋体", 19.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtMessage.ForeColor = System.Drawing.Color.Red
        Me.txtMessage.Location = New System.Drawing.Point(12, 166)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(134, 26)
        Me.txtMessage.TabIndex = 6
        Me.txtMessage.Text = "欢迎使用!"
        '
        'TimeMessage
        '
        Me.TimeMessage.Enabled = True
        Me.TimeMessage.Tag = "过一段时间后，消息消失"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("微软雅黑", 14.0!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.文件ToolStripMenuItem, Me.帮助ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(337, 33)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '文件ToolStripMenuItem
        '
        Me.文件ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.保存密码ToolStripMenuItem, Me.退出软件ToolStripMenuItem, Me.定制锁屏界面ToolStripMenuItem})
        Me.文件ToolStripMenuItem.Font = New System.Drawing.Font("微软雅黑", 14.0!)
        Me.文件ToolStripMenuItem.Name = "文件ToolStripMenuItem"
        Me.文件ToolStripMenuItem.Size = New System.Drawing.Size(62, 29)
        Me.文件ToolStripMenuItem.Text = "文件"
        '
        '保存密码ToolStripMenuItem
        '
        Me.保存密码ToolStripMenuItem.Name = "保存密码ToolStripMenuItem"
        Me.保存密码ToolStripMenuItem.Size = New System.Drawing.Size(198, 30)
        Me.保存密码ToolStripMenuItem.Text = "保存密码"
        '
        '退出软件ToolStripMenuItem
        '
        Me.退出软件ToolStripMenuItem.Name = "退出软件ToolStripMenuItem"
        Me.退出软件ToolStripMenuItem.Size = New System.Drawing.Size(198, 30)
        Me.退出软件ToolStripMenuItem.Text = "退出软件"
        '
        '定制锁屏界面ToolStripMenuItem
        '
        Me.定制锁屏界面ToolStripMenuItem.Name = "定制锁屏界面ToolStripMenuItem"
        Me.定制锁屏界面ToolStripMenuItem.Size = New System.Drawing.Size(198, 30)
        Me.定制锁屏界面ToolStripMenuItem.Text = "编辑锁屏界面"
        '
        '帮助ToolStripMenuItem
        '
        Me.帮助ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.捐赠我们ToolStripMenuItem, Me.软件更新ToolStripMenuItem, Me.定制功能ToolStripMenuItem})
        Me.帮助ToolStripMenuItem.Name = "帮助ToolStripMenuItem"
        Me.帮助ToolStripMenuItem.Size = New System.Drawing.Size(62, 29)
        Me.帮助ToolStripMenuItem.Text = "帮助"
        '
        '捐赠我们ToolStripMenuItem
        '
        Me.捐赠我们ToolStripMenuItem.Name = "捐赠我们ToolStripMenuItem"
        Me.捐赠我们ToolStripMenuItem.Size = New System.Drawing.Size(160, 30)
        Me.捐赠我们ToolStripMenuItem.Text = "捐赠我们"
        '
        '软件更新ToolStripMenuItem
        '
        Me.软件更新ToolStripMenuItem.Name = "软件更新ToolStripMenuItem"
        Me.软件更新ToolStripMenuItem.Size = New System.Drawing.Size(160, 30)
        Me.软件更新ToolStripMenuItem.Text = "软件更新"
        '
        '定制功能ToolStripMenuItem
        '
        Me.定制功能ToolStripMenuItem.Name = "定制功能ToolStripMenuItem"
        Me.定制功能ToolStripMenuItem.Size = New System.Drawing.Size(160, 30)
        Me.定制功能ToolStripMenuItem.Text = "定制功能"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnSave.Location = New System.Drawing.Point(37, 113)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(109, 39)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "保存密码"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(97, 200)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(173, 12)
        Me.LinkLabel1.TabIndex = 8
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "设为开机启动(电脑开机后锁屏)"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(12, 200)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(77, 12)
        Me.LinkLabel2.TabIndex = 8
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "取消开机启动"
        '
        'frmSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(337, 220)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtPassWord2)
        Me.Controls.Add(Me.txtPassWord1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "邦宁电脑锁-设置界面"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPassWord1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPassWord2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage As System.Windows.Forms.Label
    Friend WithEvents TimeMessage As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存密码ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents 退出软件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 捐赠我们ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 软件更新ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 定制功能ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents 定制锁屏界面ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
