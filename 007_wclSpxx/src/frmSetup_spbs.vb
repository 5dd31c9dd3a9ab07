''' <summary>
''' Form for recording a 报损 stock change for the one item in gCzid. Init has to be called before the
''' form is shown, because Load and Save read the id, the business object and the caller's dataset
''' that it stores. On load, the item's fields fill the text boxes and its stock rows are merged
''' into DsKcxx1 for the grid. Saving sends the caller's dataset, the id and the typed quantity to
''' the business layer.
''' </summary>
Public Class frmSetup_spbs
    Private gdsQrySpkcIn As libSpxx.dsKcxx
    Private sBiz As bizSpxx.pub.clsTBizSpxx

#Region " 1 --Init"
    Public Sub Init(ByVal sBizIn As bizSpxx.pub.clsTBizSpxx, ByVal strCzid As String, ByRef dsSpKcIn As libSpxx.dsKcxx)
        gCzid = strCzid
        sBiz = sBizIn
        gdsQrySpkcIn = dsSpKcIn
    End Sub
#End Region

#Region " 2 --event"


#Region " 2.1 --btn event"
    Private gCzid As String
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim rltSpbsSaveIn As New bizSpxx.pub.clsTResult.rltSpbsSave

        ' txtSl.Text is passed on as typed; this form does not parse or range-check the quantity.
        rltSpbsSaveIn = sBiz.bizSpbsSaveSpbsBySpCzidAndBsCount(gdsQrySpkcIn, PCLASS_B001.pub.EnumKcbdType.报损, gCzid, txtSl.Text)
        If rltSpbsSaveIn.iReturn > 0 Then
            ' Disabling save after a positive result also blocks the Enter shortcut in
            ' txtSl_KeyDown, so the same loss cannot be saved twice.
            btnSave.Enabled = False
            btnExit.Focus()
        Else
            MsgBox("保存失败，请检查：" & rltSpbsSaveIn.strReturn)
        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()

    End Sub
#End Region

#Region " 2.2 -- form event"

    Private Sub frmSetup_spbs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblCzid.Text = gCzid
        GetSpxx()
        ' The grid is bound after GetSpxx, so it shows the rows just merged into the 库存信息 table.
        Me.DataGridView1.DataSource = Me.DsKcxx1
        Me.DataGridView1.DataMember = "库存信息"
    End Sub

#End Region
#Region " 2.3 --txt event"


    Private Sub GetSpxx()
        Dim rltSpxxSpxxIn As bizSpxx.pub.clsTResult.rltSpxxSpxx
        rltSpxxSpxxIn = sBiz.bizSpxxGetSpxxBySpCzid(gCzid)
        ' If iReturn is zero or less, the text boxes and DsKcxx1 stay as they were and no message
        ' is shown.
        If rltSpxxSpxxIn.iReturn > 0 Then
            txtSpjm.Text = rltSpxxSpxxIn.strSpjm
            txtSpmc.Text = rltSpxxSpxxIn.strSpmc
            txtSptm.Text = rltSpxxSpxxIn.strSptm
            txtCurKcsl.Text = rltSpxxSpxxIn.strKcsl
            txtCkjj.Text = rltSpxxSpxxIn.strCkjj
            txtSpdw.Text = rltSpxxSpxxIn.strSpdw
            txtSccs.Text = rltSpxxSpxxIn.strSccs


            DsKcxx1.Clear()   '先清空记录
            DsKcxx1.Merge(sBiz.sSpxxMod.sSpxx.GetKcxxByCode(DsKcxx1, gCzid))

        End If
    End Sub

    Private Sub txtSl_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSl.KeyDown
        ' Enter on a blank quantity does nothing. Otherwise it reruns btnSave_Click, passing the
        ' KeyEventArgs as its EventArgs.
        If txtSl.Text.Trim.Length > 0 Then
            If e.KeyCode = Keys.Enter AndAlso btnSave.Enabled Then
                btnSave_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub txtSl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSl.KeyPress
        sBiz.sComm.KeyPressLimitNum(e)
    End Sub
#End Region
#End Region


End Class
