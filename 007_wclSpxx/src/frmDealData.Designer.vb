<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDealData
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.clbDeal = New System.Windows.Forms.CheckedListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lstResult = New System.Windows.Forms.ListBox()
        Me.btnDeal = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "清理项目:"
        '
        'clbDeal
        '
        Me.clbDeal.CheckOnClick = True
        Me.clbDeal.FormattingEnabled = True
        Me.clbDeal.Items.AddRange(New Object() {"清除无效的商品类别", "补全商品的单位和操作员编号", "补全商品信息的默认值", "修正商品操作ID的长度", "整理商品类别目录", "删除已上传的数据同步记录"})
        Me.clbDeal.Location = New System.Drawing.Point(18, 32)
        Me.clbDeal.Name = "clbDeal"
        Me.clbDeal.Size = New System.Drawing.Size(250, 116)
        Me.clbDeal.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(284, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "清理结果:"
        '
        'lstResult
        '
        Me.lstResult.FormattingEnabled = True
        Me.lstResult.ItemHeight = 12
        Me.lstResult.Location = New System.Drawing.Point(286, 32)
        Me.lstResult.Name = "lstResult"
        Me.lstResult.Size = New System.Drawing.Size(300, 112)
        Me.lstResult.TabIndex = 3
        '
        'btnDeal
        '
        Me.btnDeal.Location = New System.Drawing.Point(400, 160)
        Me.btnDeal.Name = "btnDeal"
        Me.btnDeal.Size = New System.Drawing.Size(90, 25)
        Me.btnDeal.TabIndex = 4
        Me.btnDeal.Text = Global.wclSpxx.My.MySettings.Default.btnDeal
        Me.btnDeal.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(496, 160)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(90, 25)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = Global.wclSpxx.My.MySettings.Default.btnClose
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmDealData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 200)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnDeal)
        Me.Controls.Add(Me.lstResult)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.clbDeal)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmDealData"
        Me.Text = "数据清理"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents clbDeal As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lstResult As System.Windows.Forms.ListBox
    Friend WithEvents btnDeal As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
