''' <summary>
''' Starts the program: Main shows the welcome window, picks a login path from the last command-line
''' argument, and passes the window to the chosen login routine. Each case builds the same object
''' with a database type, updates the status label, then calls one login method. Errors are traced,
''' and the window is closed afterwards whether or not an error occurred.
''' </summary>
Module modPub
    Sub Main(ByVal args() As String)
        Dim fw As New frmWelcome
        fw.Show()

        Dim appName As String = ""
        ' Only the last argument counts; with no arguments appName stays empty, no case matches,
        ' and the window simply closes.
        If (args.Length > 0) Then
            appName = args(args.Length - 1)
        End If
        Try
            fw.lblHelp.Text = "正在装载程序集..."
            ' Refresh repaints the label immediately, because the thread stays busy until the
            ' login call returns.
            fw.lblHelp.Refresh()

            Select Case appName
                Case "WSSM"
                    Dim xiDbType As PCLASS_B001.pub.EnumDbType = PCLASS_B001.pub.EnumDbType.Lx_Local
                    Dim xoAppSpxx As New appSpxx.pub.clsTAppSpxx(xiDbType)
                    fw.lblHelp.Text = "正在准备登陆..."
                    fw.lblHelp.Refresh()
                    xoAppSpxx.appShowWssmLogin(xiDbType, fw)
                    xoAppSpxx = Nothing


                Case "NSSM"
                    Dim xiDbType As PCLASS_B001.pub.EnumDbType = PCLASS_B001.pub.EnumDbType.Lx_Ncc
                    Dim xoAppSpxx As New appSpxx.pub.clsTAppSpxx(xiDbType)
                    fw.lblHelp.Text = "正在准备登陆..."
                    fw.lblHelp.Refresh()
                    xoAppSpxx.appShowNssmLogin(xiDbType, fw)
                    xoAppSpxx = Nothing

                Case "SSSM"
                    Dim xiDbType As PCLASS_B001.pub.EnumDbType = PCLASS_B001.pub.EnumDbType.Lx_Ssn
                    Dim xoAppSpxx As New appSpxx.pub.clsTAppSpxx(xiDbType)
                    fw.lblHelp.Text = "正在准备登陆..."
                    fw.lblHelp.Refresh()
                    xoAppSpxx.appShowSssmLogin(xiDbType, fw)
                    xoAppSpxx = Nothing

                Case "SSMAdm"
                    ' SSMAdm uses the same Lx_Ncc database type as NSSM but calls the admin login
                    ' instead.
                    Dim xiDbType As PCLASS_B001.pub.EnumDbType = PCLASS_B001.pub.EnumDbType.Lx_Ncc
                    Dim xoAppSpxx As New appSpxx.pub.clsTAppSpxx(xiDbType)
                    fw.lblHelp.Text = "正在准备登陆..."
                    fw.lblHelp.Refresh()
                    xoAppSpxx.appShowAdmLogin(xiDbType, fw)
                    xoAppSpxx = Nothing
            End Select
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
        If Not IsNothing(fw) Then
            fw.Close()
        End If
    End Sub
End Module
