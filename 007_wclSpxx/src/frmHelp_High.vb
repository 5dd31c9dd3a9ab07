''' <summary>
''' Help and launcher form. Choosing a node in the tree view fills the rich text box with help text
''' from the project resources, and each button hands its click to the shared forms object, which
''' runs the matching action. The constructor stores the business object, forms object and tab
''' control that the caller passes in. The Load handler relies on the business object already being
''' set, so the form must be created through that constructor.
''' </summary>
Public Class frmHelp_High
    Protected sBiz As bizSpxx.pub.clsTBizSpxx
    Protected tcMainForm As TabControl
    Protected sForm As clsTForms

    Private Sub frmHelp_Mid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every node is expanded on load, so all topics are visible without clicking. The web
        ' browser control is then passed to the business object's bizAdsSetAdsense routine.
        Me.TreeView.ExpandAll()
        Call sBiz.bizAdsSetAdsense(Me.WebBrowser1)
    End Sub

    Private Sub TreeView_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect
        ' The node's Name, not its visible text, picks the resource. A node whose name matches no
        ' Case leaves the box showing whatever text was there before.
        Select Case e.Node.Name
            Case "HLP_SP_SPXZ"
                Me.RichTextBox1.Text = My.Resources.HLP_SP_SPXZ
            Case "HLP_SP_JHXX"
                Me.RichTextBox1.Text = My.Resources.HLP_SP_JHXX
            Case "HLP_SP_BDJG"
                Me.RichTextBox1.Text = My.Resources.HLP_SP_BDJG
            Case "HLP_SP_POS"
                Me.RichTextBox1.Text = My.Resources.HLP_SP_POS

            Case "HLP_SP_SPXX"
                Me.RichTextBox1.Text = My.Resources.HLP_SP_SPXX
            Case "HLP_SP_KCSY"
                Me.RichTextBox1.Text = My.Resources.HLP_SP_KCSY
            Case "HLP_SP_FLOWMID"
                Me.RichTextBox1.Text = My.Resources.HLP_SP_FLOWMID

            Case "HLP_SP_MOBILE"
                Me.RichTextBox1.Text = My.Resources.HLP_SP_MOBILE

            Case "HLP_SP_PDXX"
                Me.RichTextBox1.Text = My.Resources.HLP_SP_PDXX

            Case "HLP_SP_POS_TH"
                Me.RichTextBox1.Text = My.Resources.HLP_SP_POS_TH   '收银退货退款

            Case "HLP_SP_JHXX_TH"
                Me.RichTextBox1.Text = My.Resources.HLP_SP_JHXX_TH   '商品采购退货


        End Select
    End Sub

    ''' <summary>
    ''' Each button handler passes its own sender and event args straight to one sForm action, so
    ''' this form holds no logic for those functions.
    ''' </summary>
    Private Sub btnSp_Spxz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Spxz.Click
        Call Me.sForm.actSp_Spxx_Spxz(sender, e)
    End Sub

    Private Sub btnSp_Bdjg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Bdjg.Click
        Call Me.sForm.actSp_Spxx_bdjg(sender, e)
    End Sub

    Private Sub btnSp_Spxx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Spxx.Click
        Call sForm.actSp_Spxx_Add(sender, e)
    End Sub

    ''' <summary>
    ''' Unlike the other handlers, this one is Protected Overridable, so a derived form can change
    ''' what the btnSp_Jhxx button starts.
    ''' </summary>
    Protected Overridable Sub btnSp_Jhxx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Jhxx.Click
        Call sForm.actSp_Jhxx_Jh(sender, e)
    End Sub

    Private Sub btnSp_Pos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Pos.Click
        Call sForm.actSp_Spxx_Pos(sender, e)
    End Sub

    Private Sub btnSp_Kcxx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Kcxx.Click
        Call sForm.actCx_Kcxx_Kccx(sender, e)
    End Sub

    Private Sub btnSp_Kcsy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Kcsy.Click
        Call sForm.actSp_Kcxx_Bsby(sender, e)
    End Sub

    Private Sub btnSp_Pdxx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Pdxx.Click
        Call sForm.actSp_Pdxx_Pd(sender, e)
    End Sub

    Private Sub btpSp_Mobile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btpSp_Mobile.Click
        Call sForm.actSp_Pdxx_Mobile(sender, e)
    End Sub

    Private Sub btnSp_Pos_Th_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Pos_Th.Click
        Call sForm.actSp_Spxx_PosTh(sender, e)
    End Sub

    Private Sub btnSp_Spjh_th_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Spjh_th.Click
        Call sForm.actSp_Jhxx_th_v2(sender, e)  '进货退货(序列号)
    End Sub

    Private Sub btnSp_Sale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSp_Sale.Click
        Call sForm.actSp_Spxs(sender, e)
    End Sub

    Private Sub btnDMailSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDMailSale.Click
        Call sForm.actDMail_Get_Sale(sender, e)
    End Sub

    ''' <summary>
    ''' The designer controls are created before the references are stored. The Load handler later
    ''' calls sBiz, so if sBizIn is Nothing, loading throws a NullReferenceException.
    ''' </summary>
    Public Sub New(ByVal sBizIn As bizSpxx.pub.clsTBizSpxx, ByVal sFormIn As clsTForms, ByVal tcMainFormIn As TabControl)

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Me.sBiz = sBizIn
        Me.sForm = sFormIn
        Me.tcMainForm = tcMainFormIn
    End Sub
End Class
