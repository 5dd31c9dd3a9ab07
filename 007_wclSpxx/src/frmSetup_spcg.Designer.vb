<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetup_spcg
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSptm As System.Windows.Forms.TextBox
    Friend WithEvents txtSpmc As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSpjm As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblSpCzid As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSpdw As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSccs As System.Windows.Forms.TextBox
    Friend WithEvents txtCkjj As System.Windows.Forms.TextBox
    Friend WithEvents txtScjj As System.Windows.Forms.TextBox
    Friend WithEvents txtSl As System.Windows.Forms.TextBox
    Friend WithEvents txtJhdCzid As System.Windows.Forms.Label
    Friend WithEvents lblJhdCzid As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetup_spcg))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtSptm = New System.Windows.Forms.TextBox
        Me.txtSpmc = New System.Windows.Forms.TextBox
        Me.txtCkjj = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSpjm = New System.Windows.Forms.TextBox
        Me.txtScjj = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblSpCzid = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtSpdw = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtSl = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtSccs = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.txtJhdCzid = New System.Windows.Forms.Label
        Me.lblJhdCzid = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtJhdCzid)
        Me.GroupBox1.Controls.Add(Me.lblJhdCzid)
        Me.GroupBox1.Controls.Add(Me.txtSptm)
        Me.GroupBox1.Controls.Add(Me.txtSpmc)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtSpjm)
        Me.GroupBox1.Controls.Add(Me.txtScjj)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lblSpCzid)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtSpdw)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtSccs)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(524, 119)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'txtSptm
        '
        Me.txtSptm.Enabled = False
        Me.txtSptm.Location = New System.Drawing.Point(295, 37)
        Me.txtSptm.Name = "txtSptm"
        Me.txtSptm.ReadOnly = True
        Me.txtSptm.Size = New System.Drawing.Size(195, 21)
        Me.txtSptm.TabIndex = 1
        Me.txtSptm.TabStop = False
        '
        'txtSpmc
        '
        Me.txtSpmc.Enabled = False
        Me.txtSpmc.Location = New System.Drawing.Point(65, 60)
        Me.txtSpmc.Name = "txtSpmc"
        Me.txtSpmc.ReadOnly = True
        Me.txtSpmc.Size = New System.Drawing.Size(152, 21)
        Me.txtSpmc.TabIndex = 1
        Me.txtSpmc.TabStop = False
        '
        'txtCkjj
        '
        Me.txtCkjj.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCkjj.Location = New System.Drawing.Point(79, 139)
        Me.txtCkjj.MaxLength = 10
        Me.txtCkjj.Name = "txtCkjj"
        Me.txtCkjj.Size = New System.Drawing.Size(80, 21)
        Me.txtCkjj.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(23, 137)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "参考进价"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(231, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "商品条码"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "商品名称"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(231, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "规格型号"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSpjm
        '
        Me.txtSpjm.Enabled = False
        Me.txtSpjm.Location = New System.Drawing.Point(295, 58)
        Me.txtSpjm.Name = "txtSpjm"
        Me.txtSpjm.ReadOnly = True
        Me.txtSpjm.Size = New System.Drawing.Size(88, 21)
        Me.txtSpjm.TabIndex = 1
        Me.txtSpjm.TabStop = False
        '
        'txtScjj
        '
        Me.txtScjj.Enabled = False
        Me.txtScjj.Location = New System.Drawing.Point(295, 79)
        Me.txtScjj.Name = "txtScjj"
        Me.txtScjj.ReadOnly = True
        Me.txtScjj.Size = New System.Drawing.Size(88, 21)
        Me.txtScjj.TabIndex = 1
        Me.txtScjj.TabStop = False
        Me.txtScjj.Text = "0"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(231, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "上次进价"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSpCzid
        '
        Me.lblSpCzid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSpCzid.Location = New System.Drawing.Point(65, 37)
        Me.lblSpCzid.Name = "lblSpCzid"
        Me.lblSpCzid.Size = New System.Drawing.Size(152, 23)
        Me.lblSpCzid.TabIndex = 0
        Me.lblSpCzid.Text = "111"
        Me.lblSpCzid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(6, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "商品ID号"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(386, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "单位"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSpdw
        '
        Me.txtSpdw.Enabled = False
        Me.txtSpdw.Location = New System.Drawing.Point(424, 58)
        Me.txtSpdw.Name = "txtSpdw"
        Me.txtSpdw.ReadOnly = True
        Me.txtSpdw.Size = New System.Drawing.Size(66, 21)
        Me.txtSpdw.TabIndex = 1
        Me.txtSpdw.TabStop = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(386, 81)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "库存"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(424, 79)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(66, 21)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.TabStop = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(167, 137)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "数    量"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSl
        '
        Me.txtSl.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSl.Location = New System.Drawing.Point(231, 139)
        Me.txtSl.MaxLength = 10
        Me.txtSl.Name = "txtSl"
        Me.txtSl.Size = New System.Drawing.Size(80, 21)
        Me.txtSl.TabIndex = 1
        Me.txtSl.Text = "1"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(6, 83)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 23)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "生产厂商"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSccs
        '
        Me.txtSccs.Enabled = False
        Me.txtSccs.Location = New System.Drawing.Point(65, 81)
        Me.txtSccs.Name = "txtSccs"
        Me.txtSccs.ReadOnly = True
        Me.txtSccs.Size = New System.Drawing.Size(152, 21)
        Me.txtSccs.TabIndex = 1
        Me.txtSccs.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DataGrid1)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 176)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(524, 184)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "进货记录"
        '
        'DataGrid1
        '
        Me.DataGrid1.CaptionVisible = False
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(8, 16)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.Size = New System.Drawing.Size(480, 160)
        Me.DataGrid1.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.BackgroundImage = My.Resources.Resources.btnClose16
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExit.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnClose", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(448, 137)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = My.MySettings.Default.btnClose
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSave
        '
        Me.btnSave.BackgroundImage = My.Resources.Resources.btnSave16
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSave.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnSave", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSave.Location = New System.Drawing.Point(328, 137)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = My.MySettings.Default.btnSave
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtJhdCzid
        '
        Me.txtJhdCzid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtJhdCzid.Location = New System.Drawing.Point(65, 14)
        Me.txtJhdCzid.Name = "txtJhdCzid"
        Me.txtJhdCzid.Size = New System.Drawing.Size(152, 23)
        Me.txtJhdCzid.TabIndex = 8
        Me.txtJhdCzid.Text = "111"
        Me.txtJhdCzid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJhdCzid
        '
        Me.lblJhdCzid.Location = New System.Drawing.Point(6, 14)
        Me.lblJhdCzid.Name = "lblJhdCzid"
        Me.lblJhdCzid.Size = New System.Drawing.Size(56, 23)
        Me.lblJhdCzid.TabIndex = 7
        Me.lblJhdCzid.Text = "进货单号"
        Me.lblJhdCzid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSetup_spcg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(559, 374)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtCkjj)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSetup_spcg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "商品信息(采购进货)"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
