' Edits the local point-of-sale settings through sBiz, which must be assigned before the form
' loads. Loading fills the printer port list and lets sBiz fill the controls, and OK passes the
' same controls back to be saved. The LED checkbox and the screen port combo box are also stored
' one value at a time under the optHandId scope as they change. The LED test reads those stored
' values rather than the controls.
Imports libSpxx.clsTCsb.EffectRange

Public Class Config
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        sBiz.bizCfgSaveLocalPosConfig(Me.ckbDownSpxx, Me.cbkOpenBox, Me.cbkShowLED, Me.cbxPrint, cbxScreen, Me.cbxPrintType, Me.txtPosPrnTitle, Me.txtPosPrnTail)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub Config_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.cbxPrint.Items.Clear()
        Me.cbxPrint.Items.Add("LPT1")
        Me.cbxPrint.Items.Add("LPT2")
        ' Serial port names come after the two parallel ports, so a stored printer port of either
        ' kind can be listed.
        For Each sComPort As String In My.Computer.Ports.SerialPortNames
            Me.cbxPrint.Items.Add(sComPort)
        Next
        sBiz.bizCfgLoadLocalPosConfig(Me.ckbDownSpxx, Me.cbkOpenBox, Me.cbkShowLED, Me.cbxPrint, cbxScreen, Me.cbxPrintType, Me.txtPosPrnTitle, Me.txtPosPrnTail)
        ' Both branches reassign Checked to its current value, so only the test button's enabled
        ' state actually changes.
        If Me.cbkShowLED.Checked = True Then
            Me.cbkShowLED.Checked = True
            Me.btnTestLed.Enabled = True
        Else
            Me.cbkShowLED.Checked = False
            Me.btnTestLed.Enabled = False
        End If
    End Sub

    Private Sub btnTestLed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestLed.Click
        Dim sTLED As New libSpxx.clsTLED
        ' Nothing is tested unless the stored flag is exactly "True".
        If sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("cbkShowLED.Checked", libSpxx.clsTCsb.EffectRange.optHandId) = "True" Then
            ' Any stored screen value other than "COM1" falls through to port 2.
            If sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("cbxScreen.Text", libSpxx.clsTCsb.EffectRange.optHandId) = "COM1" Then
                If sTLED.Init(1) Then
                    MsgBox("初始化串口COM1通过!")
                    sTLED.ShowLEDCurry("99.99")
                    MsgBox("请查看显示屏是否有显示:99.99，如果有则测试通过!")
                Else
                    MsgBox("串口COM1测试未通过,请尝试用其它串口!")
                End If
                ' Disconnect runs whether or not Init succeeded.
                sTLED.Disconnect()
            Else
                If sTLED.Init(2) Then
                    MsgBox("初始化串口COM2通过!")
                    sTLED.ShowLEDCurry("99.99")
                    MsgBox("请查看显示屏是否有显示:99.99，如果有则测试通过!")
                Else
                    MsgBox("初始化串口COM2未通过,请尝试用其它串口!")
                End If
                sTLED.Disconnect()
            End If
        End If
    End Sub

    Private Sub cbkShowLED_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbkShowLED.CheckedChanged
        sBiz.bizCfgSetConfigValueByCheckBox(cbkShowLED, optHandId)
        Me.btnTestLed.Enabled = Me.cbkShowLED.Checked
    End Sub

    Private Sub cbxScreen_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxScreen.LostFocus
        sBiz.bizCfgSetConfigValueByComboBox(cbxScreen, optHandId)
    End Sub
End Class
