<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSP_JHXX_TH_V2

    '注意: 以下过程是 Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'btnAdd
        '
        Me.btnAdd.Text = "退货(&T)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Text = "退货商品"
        '
        'Label1
        '
        Me.Label1.Text = "退货单号:"
        '
        'Label3
        '
        Me.Label3.Text = "退货日期:"
        '
        'frmSP_JHXX_TH_V2
        '
        Me.Name = "frmSP_JHXX_TH_V2"
        Me.Text = "商品退货"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
