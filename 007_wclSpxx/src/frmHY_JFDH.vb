' A Windows form for redeeming a member's points. The cashier enters a card number, and the form
' loads the member record and that member's point history through the caller-supplied business
' object sBiz. The cashier then submits the points to spend and a memo. Pressing Enter moves focus
' from card to points to memo, and then saves. sBiz must be assigned before the form is used,
' because searching, saving and digit filtering all go through it.
Imports bizSpxx
Imports PCLASS_B001
Imports PCLASS_C001
Imports libSpxx

Public Class frmHY_JFDH
    ''' <summary>
    ''' Public and never created here, so the opener must set it before any key or button event
    ''' fires.
    ''' </summary>
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    Dim sComm As PCLASS_B001.pub.clsTComm


    Private Sub txtCard_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCard.KeyDown
        ' Only Enter on a non-blank card triggers the lookup; the bound row count afterwards
        ' decides whether the card exists.
        If (e.KeyCode = Keys.Enter) And (Me.txtCard.Text.Trim <> "") Then
            actSearch(sender, e)
            Me.BindingSource1.ResetBindings(False)
            If BindingSource1.Count > 0 Then
                Me.txtXfjf.Focus()
            Else
                MsgBox("该会员卡号未登记", MsgBoxStyle.Critical, "示例零售系统")
                Me.txtCard.SelectAll()
                Me.txtCard.Focus()
            End If
        End If
    End Sub

    Private Sub txtXfjf_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtXfjf.KeyDown
        If (Me.txtXfjf.Text.Trim.Length > 0) And (e.KeyCode = Keys.Enter) Then
            Me.txtXfMemo.Focus()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub txtXfMemo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtXfMemo.KeyDown
        ' Enter in the memo box saves only when the points box, not the memo, is non-empty.
        If (Me.txtXfjf.Text.Trim.Length > 0) And (e.KeyCode = Keys.Enter) Then
            btnSave_Click(sender, e)
        End If
    End Sub

    Private Sub txtXfMemo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtXfMemo.TextChanged

    End Sub

    Private Sub actSearch(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        ' Single quotes are doubled before the card text is placed into the quoted filter, so a
        ' card typed as A'1 is sent as A''1.
        Dim sCard As String = Me.txtCard.Text.Replace("'", "''")
        Me.DsHyxx1 = sBiz.sSpxxMod.sSpxx.GetHyxx(Me.DsHyxx1, "and ID='" & sCard & "'")
        Me.BindingSource1.ResetBindings(False)
        ' History is fetched only when a member matched, newest first by crdate.
        If BindingSource1.Count > 0 Then
            Me.DsHyjf1 = sBiz.sSpxxMod.sSpxx.GetHyjf(DsHyjf1, " and HYID='" & sCard & "' order by crdate desc")
        End If
    End Sub

    Private Sub txtXfjf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtXfjf.KeyPress
        ' Keystroke filtering is delegated to sBiz's shared helper, which is passed the event
        ' args.
        sBiz.sComm.KeyPressLimitNum(e)
    End Sub

    Private Sub frmHY_JFDH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sComm = New PCLASS_B001.pub.clsTComm

        txtCard.Text = ""
        txtCard.Focus()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call actSearch(sender, e)

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim rResult As bizSpxx.pub.clsTResult.rltHyxxHyjf
        rResult = New bizSpxx.pub.clsTResult.rltHyxxHyjf
        ' The business call receives the history dataset, the card, the new and old point texts
        ' and the memo; iReturn above zero counts as success.
        rResult = sBiz.bizHyxxUseJfxx(Me.DsHyjf1, Me.txtCard.Text, Me.txtXfjf.Text, Me.txtOldXfjf.Text, Me.txtXfMemo.Text)
        If rResult.iReturn > 0 Then
            Me.txtXfjf.Clear()
            Me.txtXfMemo.Clear()
            Me.txtCard.Clear()
            Me.txtCard.Focus()
            ' The card box was just cleared, so this search runs with an empty ID.
            actSearch(sender, e)
        End If

        ' The result message is shown whether the save succeeded or not.
        Me.lblHelp.Text = rResult.strReturn
    End Sub

    Private Sub txtCard_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCard.TextChanged

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, "SPOS.chm", HelpNavigator.KeywordIndex, "积分兑换")
    End Sub
End Class
