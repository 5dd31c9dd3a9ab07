' Shows one product's details and its local purchase history, then records a quantity and price
' for it against a plan document. Init must be called before the form is shown, because Load reads
' the ids and the business object that Init stores. Load fills the id labels and calls ShowSpxx,
' which queries the product and then the history grid. Saving passes the stored dataset, ids, form
' type and the typed quantity and price to the business object, and closes the form on a positive
' result.
Option Strict On
Option Explicit On 
Imports libSpxx
Imports PCLASS_B001.pub
Imports bizSpxx.pub

Public Class frmSetup_spcg
    Inherits System.Windows.Forms.Form
    Private gSpCzid As String
    Private gJhdCzid As String
    Private dsSpxx1 As dsSpxx = New dsSpxx
    Private dsSpcg1 As dsSpcg = New dsSpcg
    Private gdsQrySpcgIn As libSpxx.dsSpcg
    Private sBiz As clsTBizSpxx
#Region "Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

#End Region
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private enumMe As PCLASS_B001.pub.EnumKcbdType
    ''' <summary>
    ''' The dataset object stored here is the one later handed to the save call, so the caller sees
    ''' whatever that call does to it.
    ''' </summary>
    Public Sub Init(ByVal sBizIn As clsTBizSpxx, ByVal strJhdCzidIn As String, ByVal strSpCzidIn As String, ByRef dsSpcgIn As libSpxx.dsSpcg, ByVal FormType As PCLASS_B001.pub.EnumKcbdType)
        sBiz = sBizIn
        Me.gJhdCzid = strJhdCzidIn
        gSpCzid = strSpCzidIn
        Me.gdsQrySpcgIn = dsSpcgIn
        Me.enumMe = FormType
    End Sub
    Private Sub ShowSpxx()
        Dim rltSpxxSpxx1 As New clsTResult.rltSpxxSpxx
        rltSpxxSpxx1 = sBiz.bizSpxxGetSpxxBySpCzid(Me.gSpCzid)
        ' The text boxes are filled only when iReturn is positive; otherwise they keep their
        ' current text, but the history is still loaded.
        If rltSpxxSpxx1.iReturn > 0 Then
            Me.txtSptm.Text = rltSpxxSpxx1.strSptm
            Me.txtSpjm.Text = rltSpxxSpxx1.strSpjm
            Me.txtSpmc.Text = rltSpxxSpxx1.strSpmc
            Me.txtCkjj.Text = rltSpxxSpxx1.strCkjj
            Me.txtSccs.Text = rltSpxxSpxx1.strSccs
            Me.txtSpdw.Text = rltSpxxSpxx1.strSpdw
            Me.txtScjj.Text = rltSpxxSpxx1.strScjj
        End If

        ShowSpcgHis(gSpCzid)

    End Sub

    Private Sub frmSetup_spcg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblSpCzid.Text = Me.gSpCzid
        Me.txtJhdCzid.Text = Me.gJhdCzid
        Me.ShowSpxx()
    End Sub
    Private Sub ShowSpcgHis(ByVal strSpCzid As String)
        Try
            ' The returned dataset replaces dsSpcg1; on any exception the error is traced and the
            ' grid keeps its previous source.
            dsSpcg1 = sBiz.sSpxxMod.sSpxx.GetLocalHisSpcgBySpCzid(dsSpcg1, strSpCzid)
            Me.DataGrid1.DataSource = dsSpcg1
            ' The DataMember must match a table name in the returned dataset for rows to appear.
            Me.DataGrid1.DataMember = "商品采购"
        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Quantity and price go through as raw text; the form stays open when the result is zero
        ' or negative.
        If sBiz.bizCgjhSaveCgxxBySpCzidAndPrice(Me.gdsQrySpcgIn, Me.gJhdCzid, Me.enumMe, Me.gSpCzid, Me.txtSl.Text, Me.txtCkjj.Text) > 0 Then
            Me.Close()
        End If
    End Sub

    Private Sub txtCkjj_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCkjj.KeyDown
        ' Enter moves on to the quantity box only when txtScjj holds non-blank text.
        If Me.txtScjj.Text.Trim.Length > 0 Then
            If e.KeyCode = Keys.Enter Then
                Me.txtSl.Focus()
            End If

        End If
    End Sub

    Private Sub txtSl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSl.KeyDown
        ' Enter here runs the save handler directly, under the same txtScjj condition.
        If Me.txtScjj.Text.Trim.Length > 0 Then
            If e.KeyCode = Keys.Enter Then
                Me.btnSave_Click(sender, e)
            End If

        End If
    End Sub

    Private Sub txtSl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSl.KeyPress
        ' Keystroke filtering is left to KeyPressLimitNum, which receives the event args.
        sBiz.sComm.KeyPressLimitNum(e)
    End Sub

    Private Sub txtCkjj_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCkjj.KeyPress
        sBiz.sComm.KeyPressLimitNum(e)
    End Sub

    Private Sub txtJhdCzid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJhdCzid.Click

    End Sub

    Private Sub lblJhdCzid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblJhdCzid.Click

    End Sub
End Class
