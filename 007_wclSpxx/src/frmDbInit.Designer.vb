<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDbInit
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtBusi = New System.Windows.Forms.RadioButton()
        Me.rbtBase = New System.Windows.Forms.RadioButton()
        Me.rbtPara = New System.Windows.Forms.RadioButton()
        Me.ckbConfirm = New System.Windows.Forms.CheckBox()
        Me.btnInit = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtPara)
        Me.GroupBox1.Controls.Add(Me.rbtBase)
        Me.GroupBox1.Controls.Add(Me.rbtBusi)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "初始化内容"
        '
        'rbtBusi
        '
        Me.rbtBusi.AutoSize = True
        Me.rbtBusi.Checked = True
        Me.rbtBusi.Location = New System.Drawing.Point(16, 22)
        Me.rbtBusi.Name = "rbtBusi"
        Me.rbtBusi.Size = New System.Drawing.Size(400, 16)
        Me.rbtBusi.TabIndex = 0
        Me.rbtBusi.TabStop = True
        Me.rbtBusi.Text = "清空业务数据(销售、进货、调价、库存、盘点、积分)"
        Me.rbtBusi.UseVisualStyleBackColor = True
        '
        'rbtBase
        '
        Me.rbtBase.AutoSize = True
        Me.rbtBase.Location = New System.Drawing.Point(16, 46)
        Me.rbtBase.Name = "rbtBase"
        Me.rbtBase.Size = New System.Drawing.Size(400, 16)
        Me.rbtBase.TabIndex = 1
        Me.rbtBase.Text = "清空业务数据和基础资料(商品、会员、联系人、权限)"
        Me.rbtBase.UseVisualStyleBackColor = True
        '
        'rbtPara
        '
        Me.rbtPara.AutoSize = True
        Me.rbtPara.Location = New System.Drawing.Point(16, 70)
        Me.rbtPara.Name = "rbtPara"
        Me.rbtPara.Size = New System.Drawing.Size(400, 16)
        Me.rbtPara.TabIndex = 2
        Me.rbtPara.Text = "全部初始化(包括系统参数)"
        Me.rbtPara.UseVisualStyleBackColor = True
        '
        'ckbConfirm
        '
        Me.ckbConfirm.AutoSize = True
        Me.ckbConfirm.ForeColor = System.Drawing.Color.Red
        Me.ckbConfirm.Location = New System.Drawing.Point(36, 128)
        Me.ckbConfirm.Name = "ckbConfirm"
        Me.ckbConfirm.Size = New System.Drawing.Size(400, 16)
        Me.ckbConfirm.TabIndex = 1
        Me.ckbConfirm.Text = "我已备份数据,确认清空以上数据(清空后不能恢复)"
        Me.ckbConfirm.UseVisualStyleBackColor = True
        '
        'btnInit
        '
        Me.btnInit.Location = New System.Drawing.Point(264, 158)
        Me.btnInit.Name = "btnInit"
        Me.btnInit.Size = New System.Drawing.Size(90, 23)
        Me.btnInit.TabIndex = 2
        Me.btnInit.Text = "初始化(&I)"
        Me.btnInit.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(364, 158)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(90, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "退出(&X)"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblMsg
        '
        Me.lblMsg.ForeColor = System.Drawing.Color.Blue
        Me.lblMsg.Location = New System.Drawing.Point(20, 194)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(480, 36)
        Me.lblMsg.TabIndex = 4
        '
        'frmDbInit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 246)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnInit)
        Me.Controls.Add(Me.ckbConfirm)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmDbInit"
        Me.Text = "系统初始化"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtBusi As System.Windows.Forms.RadioButton
    Friend WithEvents rbtBase As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPara As System.Windows.Forms.RadioButton
    Friend WithEvents ckbConfirm As System.Windows.Forms.CheckBox
    Friend WithEvents btnInit As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblMsg As System.Windows.Forms.Label
End Class
