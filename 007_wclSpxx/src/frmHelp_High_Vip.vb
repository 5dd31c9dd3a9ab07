''' <summary>
''' 高级流程(VIP): the flow help page the main window puts in tab 0 when the setting
''' rbtFlowHigh.Checked is "True" (系统设置). It is the high flow page (frmHelp_High) itself: the same
''' topics, and buttons that open their screens through clsTForms.
''' </summary>
Public Class frmHelp_High_Vip

    Public Sub New(ByVal sBizIn As bizSpxx.pub.clsTBizSpxx, ByVal sFormIn As clsTForms, ByVal tcMainFormIn As TabControl)
        MyBase.New(sBizIn, sFormIn, tcMainFormIn)

        ' 此调用是设计器所必需的。
        InitializeComponent()
    End Sub
End Class
