Namespace Global.rptSpxx
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPOS_PRINT
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource
        Me.dsSpxsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblTail = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer
        Me.SuspendLayout()
        '
        'dsSpxsBindingSource
        '
        Me.dsSpxsBindingSource.DataMember = "POS销售商品"
        Me.dsSpxsBindingSource.DataSource = GetType(libSpxx.dsSpxs)
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(420, 30)
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTail
        '
        Me.lblTail.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTail.Name = "lblTail"
        Me.lblTail.Size = New System.Drawing.Size(420, 30)
        Me.lblTail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnExit
        '
        Me.btnExit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnExit.Image = My.Resources.Resources.btnClose16
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(420, 25)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "关闭(&X)"
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "dsSpxsTj"
        ReportDataSource1.Value = Me.dsSpxsBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "rptSpxx.rptPOS_PRINT.rdlc"
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.TabIndex = 0
        '
        'frmPOS_PRINT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 360)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblTail)
        Me.Controls.Add(Me.btnExit)
        Me.Name = "frmPOS_PRINT"
        Me.Text = "销售单"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents dsSpxsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblTail As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
End Class
End Namespace
