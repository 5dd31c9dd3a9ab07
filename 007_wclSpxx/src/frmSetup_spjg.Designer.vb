<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetup_spjg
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgSptj = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSptm = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSpmc = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtYsj = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtYxsj = New System.Windows.Forms.TextBox()
        Me.lblSpCzid = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.tssHelp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.dgSptj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgSptj)
        Me.GroupBox2.Text = "调价记录"
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Name = "GroupBox2"
        '
        'dgSptj
        '
        Me.dgSptj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgSptj.AllowUserToAddRows = False
        Me.dgSptj.AllowUserToDeleteRows = False
        Me.dgSptj.ReadOnly = True
        Me.dgSptj.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSptj.MultiSelect = False
        Me.dgSptj.RowTemplate.Height = 23
        Me.dgSptj.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSptj.Name = "dgSptj"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtSptm)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtSpmc)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtYsj)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtYxsj)
        Me.GroupBox1.Controls.Add(Me.lblSpCzid)
        Me.GroupBox1.Text = "商品信息"
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Size = New System.Drawing.Size(460, 110)
        Me.GroupBox1.Name = "GroupBox1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 22)
        Me.Label1.Text = "商品条码:"
        Me.Label1.AutoSize = False
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Name = "Label1"
        '
        'txtSptm
        '
        Me.txtSptm.Location = New System.Drawing.Point(80, 22)
        Me.txtSptm.Size = New System.Drawing.Size(130, 21)
        Me.txtSptm.ReadOnly = True
        Me.txtSptm.Name = "txtSptm"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(216, 22)
        Me.Label2.Text = "商品名称:"
        Me.Label2.AutoSize = False
        Me.Label2.Size = New System.Drawing.Size(70, 20)
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Name = "Label2"
        '
        'txtSpmc
        '
        Me.txtSpmc.Location = New System.Drawing.Point(288, 22)
        Me.txtSpmc.Size = New System.Drawing.Size(150, 21)
        Me.txtSpmc.ReadOnly = True
        Me.txtSpmc.Name = "txtSpmc"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 50)
        Me.Label3.Text = "原售价:"
        Me.Label3.AutoSize = False
        Me.Label3.Size = New System.Drawing.Size(70, 20)
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Name = "Label3"
        '
        'txtYsj
        '
        Me.txtYsj.Location = New System.Drawing.Point(80, 50)
        Me.txtYsj.Size = New System.Drawing.Size(130, 21)
        Me.txtYsj.ReadOnly = True
        Me.txtYsj.Name = "txtYsj"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(216, 50)
        Me.Label4.Text = "新售价:"
        Me.Label4.AutoSize = False
        Me.Label4.Size = New System.Drawing.Size(70, 20)
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Name = "Label4"
        '
        'txtYxsj
        '
        Me.txtYxsj.Location = New System.Drawing.Point(288, 50)
        Me.txtYxsj.Size = New System.Drawing.Size(150, 21)
        Me.txtYxsj.Name = "txtYxsj"
        '
        'lblSpCzid
        '
        Me.lblSpCzid.Location = New System.Drawing.Point(80, 80)
        Me.lblSpCzid.Text = ""
        Me.lblSpCzid.AutoSize = True
        Me.lblSpCzid.Name = "lblSpCzid"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Size = New System.Drawing.Size(460, 40)
        Me.Panel1.Name = "Panel1"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(270, 8)
        Me.btnSave.Size = New System.Drawing.Size(80, 25)
        Me.btnSave.Text = "保存(&S)"
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnSave.Name = "btnSave"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(360, 8)
        Me.btnExit.Size = New System.Drawing.Size(80, 25)
        Me.btnExit.Text = "退出(&X)"
        Me.btnExit.UseVisualStyleBackColor = True
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Name = "btnExit"
        '
        'tssHelp
        '
        Me.tssHelp.Text = "就绪"
        Me.tssHelp.Name = "tssHelp"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssHelp})
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'frmSetup_spjg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 380)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.AcceptButton = Me.btnSave
        Me.CancelButton = Me.btnExit
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "frmSetup_spjg"
        Me.Text = "商品调价"
        CType(Me.dgSptj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgSptj As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSptm As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSpmc As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtYsj As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtYxsj As System.Windows.Forms.TextBox
    Friend WithEvents lblSpCzid As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents tssHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
End Class
