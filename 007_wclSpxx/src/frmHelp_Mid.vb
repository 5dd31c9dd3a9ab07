''' <summary>
''' Shows help text for whichever topic is picked in the tree, and offers buttons that open the
''' matching screens elsewhere in the program. The constructor must receive the business object, the
''' form-opening object and the main tab control, because Load hands the embedded browser to the
''' business object and every button passes its click on to the form-opening object. Selecting a
''' tree node looks up its text in the project resources and puts it in the rich text box.
''' </summary>
Public Class frmHelp_Mid
    Private sBiz As bizSpxx.pub.clsTBizSpxx
    Private tcMainForm As TabControl
    Private sForm As clsTForms


    ''' <summary>
    ''' Expanding every node first lets the user see all topics at once. The ad call uses sBiz from
    ''' the constructor, so it throws if a null was passed in.
    ''' </summary>
    Private Sub frmHelp_Mid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TreeView.ExpandAll()

        '显示广告
        Call sBiz.bizAdsSetAdsense(WebBrowser1)
    End Sub

    '这里切换树结点
    Private Sub TreeView_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect
        Dim sName As String

        ' Matching is on the node's Name, not its displayed text. A node whose name is not listed
        ' leaves the previous help text in place.
        sName = e.Node.Name
        Select Case sName
            Case "HLP_SP_SPXZ"
                '商品信息下载
                Me.RichTextBox1.Text = My.Resources.HLP_SP_SPXZ
            Case "HLP_SP_JHXX"
                '商品进货信息
                Me.RichTextBox1.Text = My.Resources.HLP_SP_JHXX
            Case "HLP_SP_BDJG"
                '商品信息
                Me.RichTextBox1.Text = My.Resources.HLP_SP_BDJG
            Case "HLP_SP_POS"
                '商品pos端
                Me.RichTextBox1.Text = My.Resources.HLP_SP_POS
            Case "HLP_SP_SPXX"
                '录入商品信息
                Me.RichTextBox1.Text = My.Resources.HLP_SP_SPXX
            Case "HLP_SP_KCSY"
                '库存报损报溢
                Me.RichTextBox1.Text = My.Resources.HLP_SP_KCSY
            Case "HLP_SP_FLOWMID"
                '中级流程
                Me.RichTextBox1.Text = My.Resources.HLP_SP_FLOWMID
        End Select


    End Sub


    Private Sub btnSp_Spxz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Spxz.Click
        Call sForm.actSp_Spxx_Spxz(sender, e)
    End Sub

    Private Sub btnSp_Bdjg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Bdjg.Click
        Call sForm.actSp_Spxx_bdjg(sender, e)
    End Sub

    Private Sub btnSp_Spxx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Spxx.Click
        Call sForm.actSp_Spxx_Add(sender, e)
    End Sub

    Private Sub btnSp_Jhxx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Jhxx.Click
        Call sForm.actSp_Jhxx_Jh(sender, e)
    End Sub

    Private Sub btnSp_Pos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Pos.Click
        Call sForm.actSp_Spxx_Pos(sender, e)
    End Sub

    Private Sub btnSp_Kcxx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Kcxx.Click
        ' Unlike the other buttons, this one calls an actCx_ action rather than an actSp_ one.
        Call sForm.actCx_Kcxx_Kccx(sender, e)
    End Sub

    Private Sub btnSp_Kcsy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Kcsy.Click
        Call sForm.actSp_Kcxx_Bsby(sender, e)
    End Sub


    Public Sub New(ByVal sBizIn As bizSpxx.pub.clsTBizSpxx, ByVal sFormIn As clsTForms, ByVal tcMainFormIn As TabControl)
        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        ' The fields are set after InitializeComponent, before Load runs, so every handler can
        ' rely on them.
        sBiz = sBizIn
        tcMainForm = tcMainFormIn
        sForm = sFormIn
    End Sub


End Class
