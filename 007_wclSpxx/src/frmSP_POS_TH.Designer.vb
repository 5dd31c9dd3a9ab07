<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSP_POS_TH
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
        Me.dgSpth = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSptm = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSl = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtJe = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtBz = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.tssHelp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.dgSpth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgSpth
        '
        Me.dgSpth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgSpth.AllowUserToAddRows = False
        Me.dgSpth.AllowUserToDeleteRows = False
        Me.dgSpth.ReadOnly = True
        Me.dgSpth.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSpth.MultiSelect = False
        Me.dgSpth.RowTemplate.Height = 23
        Me.dgSpth.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSpth.Name = "dgSpth"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtSptm)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtSl)
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Controls.Add(Me.btnDel)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtJe)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtBz)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Size = New System.Drawing.Size(820, 66)
        Me.Panel1.Name = "Panel1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 10)
        Me.Label1.Text = "商品条码:"
        Me.Label1.AutoSize = False
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Name = "Label1"
        '
        'txtSptm
        '
        Me.txtSptm.Location = New System.Drawing.Point(76, 8)
        Me.txtSptm.Size = New System.Drawing.Size(150, 21)
        Me.txtSptm.Name = "txtSptm"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(230, 10)
        Me.Label2.Text = "退货数量:"
        Me.Label2.AutoSize = False
        Me.Label2.Size = New System.Drawing.Size(70, 20)
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Name = "Label2"
        '
        'txtSl
        '
        Me.txtSl.Location = New System.Drawing.Point(302, 8)
        Me.txtSl.Size = New System.Drawing.Size(60, 21)
        Me.txtSl.Text = "1"
        Me.txtSl.Name = "txtSl"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(372, 6)
        Me.btnAdd.Size = New System.Drawing.Size(80, 25)
        Me.btnAdd.Text = "添加(&A)"
        Me.btnAdd.UseVisualStyleBackColor = True
        Me.btnAdd.Name = "btnAdd"
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(458, 6)
        Me.btnDel.Size = New System.Drawing.Size(80, 25)
        Me.btnDel.Text = "删除(&D)"
        Me.btnDel.UseVisualStyleBackColor = True
        Me.btnDel.Name = "btnDel"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(4, 38)
        Me.Label3.Text = "退款金额:"
        Me.Label3.AutoSize = False
        Me.Label3.Size = New System.Drawing.Size(70, 20)
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Name = "Label3"
        '
        'txtJe
        '
        Me.txtJe.Location = New System.Drawing.Point(76, 36)
        Me.txtJe.Size = New System.Drawing.Size(150, 21)
        Me.txtJe.ReadOnly = True
        Me.txtJe.Text = "0.00"
        Me.txtJe.Name = "txtJe"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(230, 38)
        Me.Label4.Text = "备注:"
        Me.Label4.AutoSize = False
        Me.Label4.Size = New System.Drawing.Size(70, 20)
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Name = "Label4"
        '
        'txtBz
        '
        Me.txtBz.Location = New System.Drawing.Point(302, 36)
        Me.txtBz.Size = New System.Drawing.Size(150, 21)
        Me.txtBz.Name = "txtBz"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(458, 34)
        Me.btnSave.Size = New System.Drawing.Size(80, 25)
        Me.btnSave.Text = "退货(&S)"
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnSave.Name = "btnSave"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(544, 34)
        Me.btnExit.Size = New System.Drawing.Size(80, 25)
        Me.btnExit.Text = "退出(&X)"
        Me.btnExit.UseVisualStyleBackColor = True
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
        'frmSP_POS_TH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 520)
        Me.Controls.Add(Me.dgSpth)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "frmSP_POS_TH"
        Me.Text = "顾客退货"
        CType(Me.dgSpth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgSpth As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSptm As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSl As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtJe As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtBz As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents tssHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
End Class
