''' <summary>
''' A dialog that looks up a member by the card number typed into txtCard and closes with OK once a
''' match is found. Each lookup refills DsHyxx1 through sBiz and, on a match, stores the card in
''' strHyxxCzid. OK closes only when strHyxxCzid equals the current text; otherwise it reruns the
''' lookup. When no member matches, the user may open the member-add form, after which the lookup is
''' repeated. The caller must set sBiz before any lookup runs.
''' </summary>
Public Class frmSP_POS_HY

#Region "Property"
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    ''' <summary>
    ''' Card of the last successful lookup, so an edited card is looked up again before the dialog
    ''' closes.
    ''' </summary>
    Public strHyxxCzid As String
#End Region

#Region "Everts"

    Private Sub txtCard_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCard.KeyDown
        If e.KeyCode = Keys.Enter And Not txtCard.Text.Trim = "" Then
            btnFind_Click(sender, e)
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If String.IsNullOrEmpty(strHyxxCzid) OrElse strHyxxCzid <> Me.txtCard.Text Then
            btnFind_Click(sender, e)
            Exit Sub
        End If
        Me.txtCard.SelectAll()
        Me.txtCard.Focus()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        If Me.txtCard.Text.Trim.Length > 0 Then
            ' Quotes are doubled so a card such as O'1 becomes the literal 'O''1' in the filter.
            Me.DsHyxx1 = sBiz.sSpxxMod.sSpxx.GetHyxx(Me.DsHyxx1, "and ID='" & Me.txtCard.Text.Replace("'", "''") & "'")
            Me.BindingSource1.ResetBindings(False)
            If Me.BindingSource1.Count > 0 Then
                strHyxxCzid = Me.txtCard.Text
                ' strHyxxCzid now equals the text, so btnOk_Click closes the dialog instead of
                ' calling back into this method.
                btnOk_Click(sender, e)
            Else
                If MsgBox("该会员不存在，是否添加?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    actAddHyxx(sender, e)
                End If
            End If
        Else
            MsgBox("请输入会员卡号")
            txtCard.Focus()
        End If

    End Sub

    Private Sub actAddHyxx(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
        Dim sForm As New frmHY_HYXX_ADD
        Try
            sForm.sBiz = Me.sBiz
            sForm.strHyId = Me.txtCard.Text
            sForm.StartPosition = FormStartPosition.CenterScreen
            sBiz.sLog.AddLog("打开会员添加模块", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
            sForm.ShowDialog()

            ' Re-queries whether or not the add form saved anything; the dialog stays open either
            ' way.
            Me.DsHyxx1 = sBiz.sSpxxMod.sSpxx.GetHyxx(Me.DsHyxx1, "and ID='" & Me.txtCard.Text.Replace("'", "''") & "'")
            Me.BindingSource1.ResetBindings(False)
            If Me.BindingSource1.Count > 0 Then
                strHyxxCzid = Me.txtCard.Text
            Else
            End If

        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        Finally
            sForm.Dispose()
        End Try
    End Sub

#End Region

End Class
