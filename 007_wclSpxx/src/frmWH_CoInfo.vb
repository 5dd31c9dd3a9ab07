''' <summary>
''' Shows the contacts for the node selected in tvType and opens child dialogs to add, edit, import,
''' mail or message them. getContactData is the shared reload path: it reads the selected node name
''' and has sBiz fill DsVVInfo1 from it. Load, tree selection, refresh and most actions end by
''' calling it, so the grid shows their changes. Each child dialog is handed this form's sBiz, so
''' all data work goes through that one business object. Handler exceptions are sent to
''' clsTTrace.TraceError rather than shown to the user.
''' </summary>
Public Class frmWH_CoInfo
    Inherits wclSpxx.frmComm_WH
    Private Sub tvType_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvType.AfterSelect

        getContactData()
    End Sub
    Private Sub getContactData()
        Try
            ' The selected node's name decides which contacts are loaded. If the call throws, the
            ' error is traced and DsVVInfo1 keeps whatever it already held.
            Dim sType As String = libSpxx.clsTTree.GetTreeViewSelectedNodeName(Me.tvType)
            Me.sBiz.bizFriendGetDsVVInfoByNodeName(sType, Me.DsVVInfo1)
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try

    End Sub
    Private Sub addFriendUser()
        ' Setting Owner below puts the finder in OwnedForms, and closing a modal dialog only hides
        ' it. A later call therefore finds that same instance here and shows it again instead of
        ' building a second one.
        For Each m_form In Me.OwnedForms
            If TypeOf (m_form) Is frmVVFind Then
                m_form.ShowDialog()
                Return
            End If
        Next
        Dim frmVVFind1 As frmVVFind = New frmVVFind()

        Try

            frmVVFind1.Owner = Me
            frmVVFind1.sBiz = Me.sBiz
            frmVVFind1.WindowState = FormWindowState.Normal
            frmVVFind1.StartPosition = FormStartPosition.CenterParent
            frmVVFind1.ShowDialog()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try

    End Sub
    Private Sub addSupplerUser()
        ' Same reuse rule as addFriendUser, applied to frmCoAdd.
        For Each m_form In Me.OwnedForms
            If TypeOf (m_form) Is frmCoAdd Then
                m_form.ShowDialog()
                Return
            End If
        Next
        Dim frmCoAdd1 As frmCoAdd = New frmCoAdd()

        Try

            frmCoAdd1.Owner = Me
            frmCoAdd1.sBiz = Me.sBiz
            frmCoAdd1.WindowState = FormWindowState.Normal
            frmCoAdd1.StartPosition = FormStartPosition.CenterParent
            frmCoAdd1.ShowDialog()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try

    End Sub
    Private Sub btnAdd_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim sFlag As String = libSpxx.clsTTree.GetTreeViewSelectedNodeName(Me.tvType)
            '在某类别下添加记录
            If (Not String.IsNullOrEmpty(sFlag)) Then
                ' Dispatch is by substring and friend is tested first, so a name holding both
                ' markers opens the finder. A name holding neither opens nothing, but the reload
                ' below still runs.
                If sFlag.Contains("VV_FRIEND") Then
                    addFriendUser()
                ElseIf sFlag.Contains("VV_SUPPLIER") Then
                    addSupplerUser()

                End If

            Else
                ' With no node selected, adding falls back to the friend finder.
                Me.addFriendUser()
            End If


            '刷新数据
            Me.getContactData()


        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub btnEdit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim ds As New libSpxx.dsVVInfo
        Try
            ' With no rows, Current is Nothing and reading its row throws. The error is traced, and the
            ' reload below still runs.
            Dim drowNew As DataRow = CType(Me.BindingSource1.Current, DataRowView).Row
            ds.VVINFO.ImportRow(drowNew)
            ' The edit dialog opens only when IsNotRowNull accepts the copied dataset.
            If (Me.sBiz.sSpxxMod.sSpxx.IsNotRowNull(ds)) Then
                Dim frmCoEdit As New frmCoEdit()

                Try

                    frmCoEdit.Owner = Me
                    frmCoEdit.sBiz = Me.sBiz
                    frmCoEdit.dsVVInfoIn = ds
                    frmCoEdit.WindowState = FormWindowState.Normal
                    frmCoEdit.StartPosition = FormStartPosition.CenterParent
                    frmCoEdit.ShowDialog()
                Catch ex As Exception
                    PCLASS_B001.pub.clsTTrace.TraceError(ex)
                End Try
                ' A form shown with ShowDialog is not disposed when it closes, so it is released
                ' here.
                frmCoEdit.Dispose()

            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
        Me.getContactData()
    End Sub

    Private Sub btnDel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

        ' The delete call returns an Integer. Only a result of zero or more triggers a reload; -1
        ' leaves the grid as it was.
        If ((Me.sBiz.bizFriendDeleteContactData(Me.dgvContact, Me.DsVVInfo1) > -1)) Then
            Me.getContactData()
        End If

    End Sub
    Private Sub frmWH_CoInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Expanding first shows the whole category tree before the first load.
        Me.tvType.ExpandAll()
        Me.getContactData()
    End Sub
    Private Sub tsbAddCo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAddCo.Click
        Me.addSupplerUser()
        Me.getContactData()
    End Sub
    Private Sub tsbAddVvUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAddVvUser.Click
        Me.addFriendUser()
        Me.getContactData()
    End Sub

    Private Sub tsbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefresh.Click
        Me.getContactData()
    End Sub

    Private Sub tsbImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImport.Click
        Dim frmVVIMPORT1 As wclSpxx.frmVVIMPORT = New wclSpxx.frmVVIMPORT()
        frmVVIMPORT1.sBiz = Me.sBiz
        ' The outer Finally disposes the dialog even if the log call or ShowDialog throws. The
        ' inner Catch only traces the error.
        Try
            Try
                Me.sBiz.sLog.AddLog("打开联系人信息导入模块", Me.sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
                Dim dgr As DialogResult = frmVVIMPORT1.ShowDialog
                ' The list is reloaded only when the import dialog returns OK; a cancel keeps the
                ' current data.
                If (dgr = Windows.Forms.DialogResult.OK) Then
                    '重新加载数据
                    Me.getContactData()
                End If
            Catch ex As Exception
                PCLASS_B001.pub.clsTTrace.TraceError(ex)
            End Try
        Finally
            frmVVIMPORT1.Dispose()
        End Try
    End Sub

    Private Sub tsbExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExport.Click
        Dim sExportfilename As String = ""
        Dim iVal As Integer = Me.sBiz.bizFriendExportContactDataToCsv(Me.DsVVInfo1, sExportfilename)
        ' A positive return counts as success and shows sExportfilename. Zero or a negative value
        ' reports failure. The grid is not reloaded either way.
        If (iVal > 0) Then
            Me.tssHelp.Text = "成功导出联系人信息:" + sExportfilename
        Else
            Me.tssHelp.Text = "联系人信息导出失败"
        End If
    End Sub


    Private Sub tsbMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbMail.Click
        Dim frmVVMailTo1 As wclSpxx.frmVVMailTo = New wclSpxx.frmVVMailTo()
        frmVVMailTo1.sBiz = Me.sBiz
        Try
            Try
                Me.sBiz.sLog.AddLog("打开联系人邮件发送模块", Me.sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
                Dim row As libSpxx.dsVVInfo.VVINFORow
                ' Rows with an empty VV_MAIL are skipped. Addresses are not de-duplicated, so two
                ' rows with the same address add it twice.
                For Each row In Me.DsVVInfo1.VVINFO.Select("VV_MAIL<>''")
                    frmVVMailTo1.lsbMail.Items.Add(row.VV_MAIL)
                Next


                frmVVMailTo1.ShowDialog()
            Catch ex As Exception
                PCLASS_B001.pub.clsTTrace.TraceError(ex)
            End Try
        Finally
            frmVVMailTo1.Dispose()
        End Try


    End Sub

    Private Sub tsbSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSms.Click
        Dim frmVVSmsTo1 As wclSpxx.frmVVSmsTo = New wclSpxx.frmVVSmsTo()
        frmVVSmsTo1.sBiz = Me.sBiz
        Try
            Try
                Me.sBiz.sLog.AddLog("打开联系人短消息发送模块", Me.sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
                Dim row As libSpxx.dsVVInfo.VVINFORow
                ' Same selection as the mail list, applied to VV_MOBILE.
                For Each row In Me.DsVVInfo1.VVINFO.Select("VV_MOBILE<>''")
                    frmVVSmsTo1.lsbMobile.Items.Add(row.VV_MOBILE)
                Next


                frmVVSmsTo1.ShowDialog()
            Catch ex As Exception
                PCLASS_B001.pub.clsTTrace.TraceError(ex)
            End Try
        Finally
            frmVVSmsTo1.Dispose()
        End Try
    End Sub

    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        Dim dt As New DataTable
        Try
            Me.sBiz.bizFriendFilterByKeyword(Me.txtKeyword.Text, Me.DsVVInfo1, dt)
            ' The BindingSource is rebound to the filtered table dt. From here on the grid and
            ' btnEdit's Current row come from dt instead of DsVVInfo1.
            Me.BindingSource1.DataSource = dt
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub
End Class
