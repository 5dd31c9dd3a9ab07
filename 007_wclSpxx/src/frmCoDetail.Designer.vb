<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCoDetail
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
        Me.components = New System.ComponentModel.Container()
        Me.DsVVInfo1 = New libSpxx.dsVVInfo()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.dgvContact = New System.Windows.Forms.DataGridView()
        Me.colVVID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colVVName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMobile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCont = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DsVVInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCoName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCoType = New System.Windows.Forms.TextBox()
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
        Me.btnClose = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssHelp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DsVVInfo1
        '
        Me.DsVVInfo1.DataSetName = "dsVVInfo"
        Me.DsVVInfo1.Locale = New System.Globalization.CultureInfo("zh-CN")
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "VVINFO"
        Me.BindingSource1.DataSource = Me.DsVVInfo1
        '
        'dgvContact
        '
        Me.dgvContact.AllowUserToAddRows = False
        Me.dgvContact.AllowUserToDeleteRows = False
        Me.dgvContact.AutoGenerateColumns = False
        Me.dgvContact.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colVVID, Me.colVVName, Me.colMobile, Me.colTel, Me.colMail, Me.colCont})
        Me.dgvContact.DataSource = Me.BindingSource1
        Me.dgvContact.Location = New System.Drawing.Point(20, 262)
        Me.dgvContact.Name = "dgvContact"
        Me.dgvContact.ReadOnly = True
        Me.dgvContact.RowHeadersVisible = False
        Me.dgvContact.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvContact.Size = New System.Drawing.Size(500, 150)
        Me.dgvContact.TabIndex = 90
        '
        'colVVID
        '
        Me.colVVID.DataPropertyName = "VV_ID"
        Me.colVVID.HeaderText = "VV号"
        Me.colVVID.Name = "colVVID"
        Me.colVVID.ReadOnly = True
        Me.colVVID.Width = 70
        '
        'colVVName
        '
        Me.colVVName.DataPropertyName = "VV_NAME"
        Me.colVVName.HeaderText = "联系人"
        Me.colVVName.Name = "colVVName"
        Me.colVVName.ReadOnly = True
        Me.colVVName.Width = 80
        '
        'colMobile
        '
        Me.colMobile.DataPropertyName = "VV_MOBILE"
        Me.colMobile.HeaderText = "手机"
        Me.colMobile.Name = "colMobile"
        Me.colMobile.ReadOnly = True
        Me.colMobile.Width = 90
        '
        'colTel
        '
        Me.colTel.DataPropertyName = "VV_TEL"
        Me.colTel.HeaderText = "固话"
        Me.colTel.Name = "colTel"
        Me.colTel.ReadOnly = True
        Me.colTel.Width = 90
        '
        'colMail
        '
        Me.colMail.DataPropertyName = "VV_MAIL"
        Me.colMail.HeaderText = "邮箱"
        Me.colMail.Name = "colMail"
        Me.colMail.ReadOnly = True
        Me.colMail.Width = 110
        '
        'colCont
        '
        Me.colCont.DataPropertyName = "CONT"
        Me.colCont.HeaderText = "其它联系"
        Me.colCont.Name = "colCont"
        Me.colCont.ReadOnly = True
        Me.colCont.Width = 60
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "商户名称:"
        '
        'txtCoName
        '
        Me.txtCoName.ReadOnly = True
        Me.txtCoName.Location = New System.Drawing.Point(104, 16)
        Me.txtCoName.Name = "txtCoName"
        Me.txtCoName.Size = New System.Drawing.Size(410, 21)
        Me.txtCoName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "类型:"
        '
        'txtCoType
        '
        Me.txtCoType.ReadOnly = True
        Me.txtCoType.Location = New System.Drawing.Point(104, 46)
        Me.txtCoType.Name = "txtCoType"
        Me.txtCoType.Size = New System.Drawing.Size(410, 21)
        Me.txtCoType.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(20, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 18)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "地址:"
        '
        'txtCoAddr
        '
        Me.txtCoAddr.ReadOnly = True
        Me.txtCoAddr.Location = New System.Drawing.Point(104, 76)
        Me.txtCoAddr.Name = "txtCoAddr"
        Me.txtCoAddr.Size = New System.Drawing.Size(410, 21)
        Me.txtCoAddr.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(20, 109)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 18)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "经营范围:"
        '
        'txtCoBusi
        '
        Me.txtCoBusi.ReadOnly = True
        Me.txtCoBusi.Location = New System.Drawing.Point(104, 106)
        Me.txtCoBusi.Name = "txtCoBusi"
        Me.txtCoBusi.Size = New System.Drawing.Size(410, 21)
        Me.txtCoBusi.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(20, 139)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 18)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "税号:"
        '
        'txtCoDuty
        '
        Me.txtCoDuty.ReadOnly = True
        Me.txtCoDuty.Location = New System.Drawing.Point(104, 136)
        Me.txtCoDuty.Name = "txtCoDuty"
        Me.txtCoDuty.Size = New System.Drawing.Size(410, 21)
        Me.txtCoDuty.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(20, 169)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 18)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "开户银行:"
        '
        'txtCoBank
        '
        Me.txtCoBank.ReadOnly = True
        Me.txtCoBank.Location = New System.Drawing.Point(104, 166)
        Me.txtCoBank.Name = "txtCoBank"
        Me.txtCoBank.Size = New System.Drawing.Size(410, 21)
        Me.txtCoBank.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(20, 199)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 18)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "银行账号:"
        '
        'txtCoBankAccount
        '
        Me.txtCoBankAccount.ReadOnly = True
        Me.txtCoBankAccount.Location = New System.Drawing.Point(104, 196)
        Me.txtCoBankAccount.Name = "txtCoBankAccount"
        Me.txtCoBankAccount.Size = New System.Drawing.Size(410, 21)
        Me.txtCoBankAccount.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(20, 229)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 18)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "网址:"
        '
        'txtCoWeb
        '
        Me.txtCoWeb.ReadOnly = True
        Me.txtCoWeb.Location = New System.Drawing.Point(104, 226)
        Me.txtCoWeb.Name = "txtCoWeb"
        Me.txtCoWeb.Size = New System.Drawing.Size(410, 21)
        Me.txtCoWeb.TabIndex = 15
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(445, 422)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 16
        Me.btnClose.Text = "退出(&X)"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssHelp})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 457)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(540, 22)
        Me.StatusStrip1.TabIndex = 17
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssHelp
        '
        Me.tssHelp.Name = "tssHelp"
        Me.tssHelp.Size = New System.Drawing.Size(525, 17)
        Me.tssHelp.Spring = True
        Me.tssHelp.Text = "帮助"
        Me.tssHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCoDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(540, 479)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.dgvContact)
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
        Me.Controls.Add(Me.txtCoType)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCoName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCoDetail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "供应商资料"
        CType(Me.DsVVInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCoName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCoType As System.Windows.Forms.TextBox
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
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DsVVInfo1 As libSpxx.dsVVInfo
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents dgvContact As System.Windows.Forms.DataGridView
    Friend WithEvents colVVID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVVName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMobile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCont As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
