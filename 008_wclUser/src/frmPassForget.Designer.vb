<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPassForget
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    Friend WithEvents gbMain As System.Windows.Forms.GroupBox
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtCheck As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCheck As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblTip As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpMobile As System.Windows.Forms.TabPage
    Friend WithEvents tpMail As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMail As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMailCheck As System.Windows.Forms.TextBox
    Friend WithEvents btnCheck2 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents tpOther As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPassForget))
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.gbMain = New System.Windows.Forms.GroupBox
        Me.txtCheck = New System.Windows.Forms.TextBox
        Me.btnCheck = New System.Windows.Forms.Button
        Me.btnSubmit = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lblTip = New System.Windows.Forms.ToolStripStatusLabel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpMail = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtMail = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtMailCheck = New System.Windows.Forms.TextBox
        Me.btnCheck2 = New System.Windows.Forms.Button
        Me.tpMobile = New System.Windows.Forms.TabPage
        Me.tpOther = New System.Windows.Forms.TabPage
        Me.Button2 = New System.Windows.Forms.Button
        Me.gbMain.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpMail.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tpMobile.SuspendLayout()
        Me.tpOther.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtMobile
        '
        Me.txtMobile.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtMobile.Location = New System.Drawing.Point(17, 20)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(152, 21)
        Me.txtMobile.TabIndex = 1
        '
        'gbMain
        '
        Me.gbMain.Controls.Add(Me.txtCheck)
        Me.gbMain.Controls.Add(Me.btnCheck)
        Me.gbMain.Location = New System.Drawing.Point(8, 95)
        Me.gbMain.Name = "gbMain"
        Me.gbMain.Size = New System.Drawing.Size(424, 87)
        Me.gbMain.TabIndex = 23
        Me.gbMain.TabStop = False
        Me.gbMain.Text = "请输入您手机短信中的验证码"
        '
        'txtCheck
        '
        Me.txtCheck.Location = New System.Drawing.Point(14, 34)
        Me.txtCheck.Name = "txtCheck"
        Me.txtCheck.Size = New System.Drawing.Size(152, 21)
        Me.txtCheck.TabIndex = 0
        '
        'btnCheck
        '
        Me.btnCheck.BackgroundImage = Global.wclUser.My.Resources.Resources.btnSave16
        Me.btnCheck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnCheck.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.wclUser.My.MySettings.Default, "btnSubmit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnCheck.Location = New System.Drawing.Point(271, 32)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Size = New System.Drawing.Size(75, 23)
        Me.btnCheck.TabIndex = 6
        Me.btnCheck.Text = Global.wclUser.My.MySettings.Default.btnSubmit
        Me.btnCheck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSubmit
        '
        Me.btnSubmit.BackgroundImage = Global.wclUser.My.Resources.Resources.btnSave16
        Me.btnSubmit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSubmit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.wclUser.My.MySettings.Default, "btnSubmit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSubmit.Location = New System.Drawing.Point(274, 18)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(75, 23)
        Me.btnSubmit.TabIndex = 6
        Me.btnSubmit.Text = Global.wclUser.My.MySettings.Default.btnSubmit
        Me.btnSubmit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClose
        '
        Me.btnClose.BackgroundImage = Global.wclUser.My.Resources.Resources.btnClose16
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClose.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.wclUser.My.MySettings.Default, "btnExit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnClose.Location = New System.Drawing.Point(373, 326)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = Global.wclUser.My.MySettings.Default.btnExit
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtMobile)
        Me.GroupBox1.Controls.Add(Me.btnSubmit)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(432, 66)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "请输入您登记时使用的手机号(格式如:13812345678)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(335, 36)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "若当前手机号码若当前号码已不用/丢失，或无法收到验证码？" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "若您遗忘登记时使用的手机号？" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "请提交申请单由客户帮助处理."
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblTip})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 373)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(485, 22)
        Me.StatusStrip1.TabIndex = 28
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblTip
        '
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(470, 17)
        Me.lblTip.Spring = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpMail)
        Me.TabControl1.Controls.Add(Me.tpMobile)
        Me.TabControl1.Controls.Add(Me.tpOther)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(456, 297)
        Me.TabControl1.TabIndex = 29
        '
        'tpMail
        '
        Me.tpMail.Controls.Add(Me.GroupBox3)
        Me.tpMail.Controls.Add(Me.GroupBox4)
        Me.tpMail.Location = New System.Drawing.Point(4, 21)
        Me.tpMail.Name = "tpMail"
        Me.tpMail.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMail.Size = New System.Drawing.Size(448, 272)
        Me.tpMail.TabIndex = 1
        Me.tpMail.Text = "通过邮箱重置密码"
        Me.tpMail.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.txtMail)
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 23)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(432, 66)
        Me.GroupBox3.TabIndex = 28
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "请输入您登记时使用的邮箱(格式如:abc@163.com)"
        '
        'txtMail
        '
        Me.txtMail.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtMail.Location = New System.Drawing.Point(17, 20)
        Me.txtMail.Name = "txtMail"
        Me.txtMail.Size = New System.Drawing.Size(152, 21)
        Me.txtMail.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.BackgroundImage = Global.wclUser.My.Resources.Resources.btnSave16
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.wclUser.My.MySettings.Default, "btnSubmit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Button1.Location = New System.Drawing.Point(274, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = Global.wclUser.My.MySettings.Default.btnSubmit
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtMailCheck)
        Me.GroupBox4.Controls.Add(Me.btnCheck2)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 95)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(424, 87)
        Me.GroupBox4.TabIndex = 27
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "请输入您邮箱信件中的验证码"
        '
        'txtMailCheck
        '
        Me.txtMailCheck.Location = New System.Drawing.Point(14, 34)
        Me.txtMailCheck.Name = "txtMailCheck"
        Me.txtMailCheck.Size = New System.Drawing.Size(152, 21)
        Me.txtMailCheck.TabIndex = 0
        '
        'btnCheck2
        '
        Me.btnCheck2.BackgroundImage = Global.wclUser.My.Resources.Resources.btnSave16
        Me.btnCheck2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnCheck2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.wclUser.My.MySettings.Default, "btnSubmit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnCheck2.Location = New System.Drawing.Point(271, 32)
        Me.btnCheck2.Name = "btnCheck2"
        Me.btnCheck2.Size = New System.Drawing.Size(75, 23)
        Me.btnCheck2.TabIndex = 6
        Me.btnCheck2.Text = Global.wclUser.My.MySettings.Default.btnSubmit
        Me.btnCheck2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tpMobile
        '
        Me.tpMobile.Controls.Add(Me.GroupBox1)
        Me.tpMobile.Controls.Add(Me.gbMain)
        Me.tpMobile.Location = New System.Drawing.Point(4, 21)
        Me.tpMobile.Name = "tpMobile"
        Me.tpMobile.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMobile.Size = New System.Drawing.Size(448, 272)
        Me.tpMobile.TabIndex = 0
        Me.tpMobile.Text = "通过手机重置密码"
        Me.tpMobile.UseVisualStyleBackColor = True
        '
        'tpOther
        '
        Me.tpOther.Controls.Add(Me.Label1)
        Me.tpOther.Location = New System.Drawing.Point(4, 21)
        Me.tpOther.Name = "tpOther"
        Me.tpOther.Padding = New System.Windows.Forms.Padding(3)
        Me.tpOther.Size = New System.Drawing.Size(448, 272)
        Me.tpOther.TabIndex = 2
        Me.tpOther.Text = "其它方式找回密码"
        Me.tpOther.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackgroundImage = Global.wclUser.My.Resources.Resources.btnSave16
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.wclUser.My.MySettings.Default, "btnSubmit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Button2.Location = New System.Drawing.Point(271, 32)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = Global.wclUser.My.MySettings.Default.btnSubmit
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmPassForget
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(485, 395)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnClose)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPassForget"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "重置密码"
        Me.gbMain.ResumeLayout(False)
        Me.gbMain.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tpMail.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.tpMobile.ResumeLayout(False)
        Me.tpOther.ResumeLayout(False)
        Me.tpOther.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
