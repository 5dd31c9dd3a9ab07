<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCoEdit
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
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblVVID = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCoName = New System.Windows.Forms.TextBox()
        Me.ckbSupplier = New System.Windows.Forms.CheckBox()
        Me.ckbProducer = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtVVName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMail = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCont = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCoAddr = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCoBusi = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCoDuty = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCoBank = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtCoBankAccount = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtCoWeb = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssHelp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(20, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 18)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "VV号:"
        '
        'lblVVID
        '
        Me.lblVVID.ForeColor = System.Drawing.Color.Blue
        Me.lblVVID.Location = New System.Drawing.Point(104, 16)
        Me.lblVVID.Name = "lblVVID"
        Me.lblVVID.Size = New System.Drawing.Size(250, 20)
        Me.lblVVID.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "商户名称:"
        '
        'txtCoName
        '
        Me.txtCoName.MaxLength = 50
        Me.txtCoName.Location = New System.Drawing.Point(104, 46)
        Me.txtCoName.Name = "txtCoName"
        Me.txtCoName.Size = New System.Drawing.Size(250, 21)
        Me.txtCoName.TabIndex = 3
        '
        'ckbSupplier
        '
        Me.ckbSupplier.Text = "供应商"
        Me.ckbSupplier.Location = New System.Drawing.Point(104, 76)
        Me.ckbSupplier.Name = "ckbSupplier"
        Me.ckbSupplier.Size = New System.Drawing.Size(80, 20)
        Me.ckbSupplier.TabIndex = 4
        '
        'ckbProducer
        '
        Me.ckbProducer.Text = "生产商"
        Me.ckbProducer.Location = New System.Drawing.Point(104, 106)
        Me.ckbProducer.Name = "ckbProducer"
        Me.ckbProducer.Size = New System.Drawing.Size(80, 20)
        Me.ckbProducer.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 139)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 18)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "联系人:"
        '
        'txtVVName
        '
        Me.txtVVName.MaxLength = 30
        Me.txtVVName.Location = New System.Drawing.Point(104, 136)
        Me.txtVVName.Name = "txtVVName"
        Me.txtVVName.Size = New System.Drawing.Size(250, 21)
        Me.txtVVName.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(20, 169)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 18)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "手机:"
        '
        'txtMobile
        '
        Me.txtMobile.MaxLength = 20
        Me.txtMobile.Location = New System.Drawing.Point(104, 166)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(250, 21)
        Me.txtMobile.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(20, 199)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 18)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "固话:"
        '
        'txtTel
        '
        Me.txtTel.MaxLength = 20
        Me.txtTel.Location = New System.Drawing.Point(104, 196)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(250, 21)
        Me.txtTel.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(20, 229)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 18)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "邮箱:"
        '
        'txtMail
        '
        Me.txtMail.MaxLength = 30
        Me.txtMail.Location = New System.Drawing.Point(104, 226)
        Me.txtMail.Name = "txtMail"
        Me.txtMail.Size = New System.Drawing.Size(250, 21)
        Me.txtMail.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(20, 259)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 18)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "其它联系:"
        '
        'txtCont
        '
        Me.txtCont.MaxLength = 30
        Me.txtCont.Location = New System.Drawing.Point(104, 256)
        Me.txtCont.Name = "txtCont"
        Me.txtCont.Size = New System.Drawing.Size(250, 21)
        Me.txtCont.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(20, 289)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 18)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "地址:"
        '
        'txtCoAddr
        '
        Me.txtCoAddr.MaxLength = 50
        Me.txtCoAddr.Location = New System.Drawing.Point(104, 286)
        Me.txtCoAddr.Name = "txtCoAddr"
        Me.txtCoAddr.Size = New System.Drawing.Size(250, 21)
        Me.txtCoAddr.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(20, 319)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 18)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "经营范围:"
        '
        'txtCoBusi
        '
        Me.txtCoBusi.MaxLength = 100
        Me.txtCoBusi.Location = New System.Drawing.Point(104, 316)
        Me.txtCoBusi.Name = "txtCoBusi"
        Me.txtCoBusi.Size = New System.Drawing.Size(250, 21)
        Me.txtCoBusi.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(20, 349)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 18)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "税号:"
        '
        'txtCoDuty
        '
        Me.txtCoDuty.MaxLength = 50
        Me.txtCoDuty.Location = New System.Drawing.Point(104, 346)
        Me.txtCoDuty.Name = "txtCoDuty"
        Me.txtCoDuty.Size = New System.Drawing.Size(250, 21)
        Me.txtCoDuty.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(20, 379)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 18)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "开户银行:"
        '
        'txtCoBank
        '
        Me.txtCoBank.MaxLength = 20
        Me.txtCoBank.Location = New System.Drawing.Point(104, 376)
        Me.txtCoBank.Name = "txtCoBank"
        Me.txtCoBank.Size = New System.Drawing.Size(250, 21)
        Me.txtCoBank.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(20, 409)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 18)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "银行账号:"
        '
        'txtCoBankAccount
        '
        Me.txtCoBankAccount.MaxLength = 30
        Me.txtCoBankAccount.Location = New System.Drawing.Point(104, 406)
        Me.txtCoBankAccount.Name = "txtCoBankAccount"
        Me.txtCoBankAccount.Size = New System.Drawing.Size(250, 21)
        Me.txtCoBankAccount.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(20, 439)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 18)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "网址:"
        '
        'txtCoWeb
        '
        Me.txtCoWeb.MaxLength = 30
        Me.txtCoWeb.Location = New System.Drawing.Point(104, 436)
        Me.txtCoWeb.Name = "txtCoWeb"
        Me.txtCoWeb.Size = New System.Drawing.Size(250, 21)
        Me.txtCoWeb.TabIndex = 27
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(204, 472)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 28
        Me.btnSave.Text = "保存(&S)"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(285, 472)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 29
        Me.btnClose.Text = "退出(&X)"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssHelp})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 507)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(380, 22)
        Me.StatusStrip1.TabIndex = 30
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssHelp
        '
        Me.tssHelp.Name = "tssHelp"
        Me.tssHelp.Size = New System.Drawing.Size(365, 17)
        Me.tssHelp.Spring = True
        Me.tssHelp.Text = "帮助"
        Me.tssHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCoEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(380, 529)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtCoWeb)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtCoBankAccount)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtCoBank)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtCoDuty)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtCoBusi)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtCoAddr)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtCont)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtMail)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtTel)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtMobile)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtVVName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ckbProducer)
        Me.Controls.Add(Me.ckbSupplier)
        Me.Controls.Add(Me.txtCoName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblVVID)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCoEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "修改联系人"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblVVID As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCoName As System.Windows.Forms.TextBox
    Friend WithEvents ckbSupplier As System.Windows.Forms.CheckBox
    Friend WithEvents ckbProducer As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtVVName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMail As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCont As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCoAddr As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCoBusi As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCoDuty As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtCoBank As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtCoBankAccount As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtCoWeb As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssHelp As System.Windows.Forms.ToolStripStatusLabel
End Class
