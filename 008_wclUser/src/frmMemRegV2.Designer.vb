<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemRegV2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemRegV2))
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnFind3 = New System.Windows.Forms.Button
        Me.btnFind2 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.gbMain = New System.Windows.Forms.GroupBox
        Me.txtVV = New System.Windows.Forms.TextBox
        Me.txtQtlx = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.btnFind = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tsslHelp = New System.Windows.Forms.ToolStripStatusLabel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnSubmit = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.gbMain.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(142, 13)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "*用户名"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'btnFind3
        '
        Me.btnFind3.Image = CType(resources.GetObject("btnFind3.Image"), System.Drawing.Image)
        Me.btnFind3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFind3.Location = New System.Drawing.Point(184, 163)
        Me.btnFind3.Name = "btnFind3"
        Me.btnFind3.Size = New System.Drawing.Size(56, 23)
        Me.btnFind3.TabIndex = 6
        Me.btnFind3.Text = "查重"
        Me.btnFind3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnFind2
        '
        Me.btnFind2.Image = CType(resources.GetObject("btnFind2.Image"), System.Drawing.Image)
        Me.btnFind2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFind2.Location = New System.Drawing.Point(184, 120)
        Me.btnFind2.Name = "btnFind2"
        Me.btnFind2.Size = New System.Drawing.Size(56, 23)
        Me.btnFind2.TabIndex = 6
        Me.btnFind2.Text = "查重"
        Me.btnFind2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(246, 119)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(266, 30)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "必填,接收登陆密码使用" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "本系统确保不绑定任务收费服务" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(24, 165)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(152, 21)
        Me.txtEmail.TabIndex = 7
        '
        'gbMain
        '
        Me.gbMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbMain.Controls.Add(Me.Label3)
        Me.gbMain.Controls.Add(Me.btnFind3)
        Me.gbMain.Controls.Add(Me.btnFind2)
        Me.gbMain.Controls.Add(Me.txtVV)
        Me.gbMain.Controls.Add(Me.Label11)
        Me.gbMain.Controls.Add(Me.txtEmail)
        Me.gbMain.Controls.Add(Me.txtQtlx)
        Me.gbMain.Controls.Add(Me.Label4)
        Me.gbMain.Controls.Add(Me.Label10)
        Me.gbMain.Controls.Add(Me.Label12)
        Me.gbMain.Controls.Add(Me.txtMobile)
        Me.gbMain.Controls.Add(Me.Label6)
        Me.gbMain.Controls.Add(Me.Label2)
        Me.gbMain.Controls.Add(Me.txtName)
        Me.gbMain.Controls.Add(Me.Label1)
        Me.gbMain.Controls.Add(Me.Label16)
        Me.gbMain.Controls.Add(Me.btnFind)
        Me.gbMain.Controls.Add(Me.Label17)
        Me.gbMain.Location = New System.Drawing.Point(12, 3)
        Me.gbMain.Name = "gbMain"
        Me.gbMain.Size = New System.Drawing.Size(545, 242)
        Me.gbMain.TabIndex = 23
        Me.gbMain.TabStop = False
        '
        'txtVV
        '
        Me.txtVV.BackColor = System.Drawing.SystemColors.Info
        Me.txtVV.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtVV.ForeColor = System.Drawing.Color.Red
        Me.txtVV.Location = New System.Drawing.Point(26, 34)
        Me.txtVV.Name = "txtVV"
        Me.txtVV.ReadOnly = True
        Me.txtVV.Size = New System.Drawing.Size(152, 23)
        Me.txtVV.TabIndex = 21
        Me.txtVV.Text = "00000"
        '
        'txtQtlx
        '
        Me.txtQtlx.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtQtlx.Location = New System.Drawing.Point(24, 211)
        Me.txtQtlx.MaxLength = 20
        Me.txtQtlx.Name = "txtQtlx"
        Me.txtQtlx.Size = New System.Drawing.Size(152, 21)
        Me.txtQtlx.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(26, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(142, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "VV号"
        Me.Label4.UseCompatibleTextRendering = True
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(246, 211)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(266, 22)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "可选填,即时通讯使用"
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(246, 163)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(266, 23)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "必填,接收登陆密码等使用"
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(24, 123)
        Me.txtMobile.MaxLength = 11
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(152, 21)
        Me.txtMobile.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(246, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(266, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "必填,用户名：3-16个字符或汉字"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(189, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "*电子信箱(如:abc@163.com)"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(24, 78)
        Me.txtName.MaxLength = 16
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(152, 21)
        Me.txtName.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(26, 107)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(214, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "*手机号码(11位,如:13812345678)"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(24, 195)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(216, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "QQ或MSN联系方式(如:QQ:123456)"
        Me.Label16.UseCompatibleTextRendering = True
        '
        'btnFind
        '
        Me.btnFind.Image = CType(resources.GetObject("btnFind.Image"), System.Drawing.Image)
        Me.btnFind.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFind.Location = New System.Drawing.Point(184, 78)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(56, 23)
        Me.btnFind.TabIndex = 2
        Me.btnFind.Text = "查重"
        Me.btnFind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(246, 39)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(247, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "自动生成,登陆微利系统使用,请牢记"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslHelp})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 312)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(569, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 26
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsslHelp
        '
        Me.tsslHelp.AutoSize = False
        Me.tsslHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsslHelp.Name = "tsslHelp"
        Me.tsslHelp.Size = New System.Drawing.Size(554, 17)
        Me.tsslHelp.Spring = True
        Me.tsslHelp.Text = "帮助"
        Me.tsslHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btnHelp)
        Me.GroupBox2.Controls.Add(Me.btnSubmit)
        Me.GroupBox2.Controls.Add(Me.btnClose)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 251)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(545, 58)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        '
        'btnHelp
        '
        Me.btnHelp.AutoEllipsis = True
        Me.btnHelp.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.BackgroundImage = My.Resources.Resources.Help32
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnHelp.FlatAppearance.BorderSize = 0
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.ForeColor = System.Drawing.Color.Transparent
        Me.btnHelp.Location = New System.Drawing.Point(478, 19)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(34, 33)
        Me.btnHelp.TabIndex = 43
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'btnSubmit
        '
        Me.btnSubmit.BackgroundImage = My.Resources.Resources.btnSave16
        Me.btnSubmit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSubmit.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnReg", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSubmit.Location = New System.Drawing.Point(165, 20)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(75, 23)
        Me.btnSubmit.TabIndex = 16
        Me.btnSubmit.Text = My.MySettings.Default.btnReg
        Me.btnSubmit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClose
        '
        Me.btnClose.BackgroundImage = My.Resources.Resources.btnClose16
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClose.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnExit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnClose.Location = New System.Drawing.Point(313, 20)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 16
        Me.btnClose.Text = My.MySettings.Default.btnExit
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.gbMain)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(569, 334)
        Me.Panel1.TabIndex = 27
        '
        'frmMemRegV2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(569, 334)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMemRegV2"
        Me.Text = "申请VV帐号"
        Me.gbMain.ResumeLayout(False)
        Me.gbMain.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnFind3 As System.Windows.Forms.Button
    Friend WithEvents btnFind2 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents gbMain As System.Windows.Forms.GroupBox
    Friend WithEvents txtVV As System.Windows.Forms.TextBox
    Friend WithEvents txtQtlx As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
