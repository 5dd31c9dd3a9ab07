''' <summary>
''' Shows one item's details and stock rows for the id given to Init, then saves the quantity typed
''' in txtSl as a stock change of kind kcbd_by through the shared business object. Init must run
''' before the form loads, because Load displays gCzid and looks up the item with it. The Save
''' button and the Enter key in txtSl both go through btnSave_Click. A successful save disables
''' Save, which also stops Enter from saving again.
''' </summary>
Public Class frmSetup_spby

    Private gdsQrySpkcIn As libSpxx.dsKcxx
    Private sBiz As bizSpxx.pub.clsTBizSpxx
    Private gCzid As String

    Public Sub Init(ByVal sBizIn As bizSpxx.pub.clsTBizSpxx, ByVal strCzid As String, ByVal dsSpKcIn As libSpxx.dsKcxx)
        Me.gCzid = strCzid
        Me.sBiz = sBizIn
        Me.gdsQrySpkcIn = dsSpKcIn
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim rltSpbs As New bizSpxx.pub.clsTResult.rltSpbsSave
        ' The quantity goes to the business call as the raw txtSl text.
        rltSpbs = sBiz.bizSpbsSaveSpbsBySpCzidAndBsCount(Me.gdsQrySpkcIn, PCLASS_B001.pub.EnumKcbdType.kcbd_by, gCzid, Me.txtSl.Text)

        If (rltSpbs.iReturn > 0) Then
            Me.btnSave.Enabled = False
            Me.btnExit.Focus()
        Else
            MsgBox("保存失败，请检查：" + rltSpbs.strReturn)
        End If

    End Sub

    Private Sub ShowSpxx()
        Dim rltSpxx As New bizSpxx.pub.clsTResult.rltSpxxSpxx
        rltSpxx = sBiz.bizSpxxGetSpxxBySpCzid(Me.gCzid)

        If (rltSpxx.iReturn > 0) Then
            Me.txtSptm.Text = rltSpxx.strSptm
            Me.txtSpjm.Text = rltSpxx.strSpjm
            Me.txtSpmc.Text = rltSpxx.strSpmc
            Me.txtCkjj.Text = rltSpxx.strCkjj
            Me.txtCurKcsl.Text = rltSpxx.strKcsl
            Me.txtSccs.Text = rltSpxx.strSccs
            Me.txtSpdw.Text = rltSpxx.strSpdw

            Me.DsKcxx1.Clear()
            ' GetKcxxByCode returns the dataset, so DsKcxx1 is reassigned here rather than filled
            ' in place.
            Me.DsKcxx1 = sBiz.sSpxxMod.sSpxx.GetKcxxByCode(Me.DsKcxx1, Me.gCzid)

        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmSetup_spby_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblCzid.Text = Me.gCzid
        Me.ShowSpxx()
        ' The grid is bound after ShowSpxx so that it gets the dataset ShowSpxx may have replaced.
        Me.DataGridView1.DataSource = Me.DsKcxx1
        Me.DataGridView1.DataMember = "库存信息"
    End Sub

    Private Sub txtSl_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSl.KeyDown
        ' Enter saves only when the box has non-blank text and no save has succeeded yet.
        If Me.txtSl.Text.Trim.Length > 0 AndAlso Me.btnSave.Enabled Then
            If e.KeyCode = Keys.Enter Then
                btnSave_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub txtSl_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSl.KeyPress
        Me.sBiz.sComm.KeyPressLimitNum(e)
    End Sub
End Class
