' Collects SQL Server connection details, tests them, and stores the encrypted connection string.
' Load prefills server, database and user from global parameters. OK validates the fields, builds
' a connection string, proves it by opening a second connection made from that string, then
' encrypts it. Only for an Access DbType is the string written to config, the local store and
' database initialised, and the values saved back for the next Load. Ticking CheckBox1 swaps in a
' stored definition and locks the fields.
Imports PCLASS_B001.pub
Imports PCLASS_B001.data

Public Class frmDBSetup
    ''' <summary>
    ''' Must be assigned before the form is shown, since Load, OK and the checkbox handler all
    ''' dereference it.
    ''' </summary>
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    ''' <summary>
    ''' Plain, unencrypted string for the caller; it is set before the test, so a failed test still
    ''' leaves the untested string here.
    ''' </summary>
    Public strConn As String

    ''' <summary>
    ''' Lets unticking CheckBox1 restore what the user had typed before the fixed host replaced it.
    ''' </summary>
    Private strPrevServer As String = ""

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' When the test data centre is ticked and its definition was loaded, the dialog returns OK
        ' without CheckForm or a connection test; the stored connection comes from CheckBox1_CheckedChanged.
        If CheckBox1.Checked AndAlso Not txtServer.Enabled Then
            DialogResult = DialogResult.OK
            Exit Sub
        End If


        If CheckForm() Then
            Dim sSql As New clsTSql
            Try
                sSql.ConnToSQLServer(txtServer.Text, txtDbName.Text, txtUser.Text, txtPasswd.Text)

                strConn = sSql.cnnData.ConnectionString

                Dim sSqlTest As New clsTSql

                ' Rebuilding from the generated string means the test exercises exactly what will
                ' be stored.
                sSqlTest.ConnToSQLServer(strConn)
                Try
                    sSqlTest.cnnData.Open()
                    sSqlTest.cnnData.Close()
                Catch ex As Exception
                    MsgBox("数据库连接测试失败,请检查")
                    ' None keeps the dialog open so the user can correct the fields.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    Exit Sub
                End Try

                Dim sConnName As String = sBiz.sEncry.EncryptString(strConn)
                If sBiz.DbType = EnumDbType.ENUM_ACCESS Then
                    sBiz.sConfig.SetConfigValue("NConnectionString", sConnName)

                    sBiz.bizInitLocalCsbAndDb()
                    Try
                        ' Creation errors are only traced, so the global parameters below are
                        ' still written.
                        sBiz.bizDbDataCreateDb()
                    Catch ex As Exception
                        Call clsTTrace.TraceError(ex)
                    End Try

                    sBiz.sSpxxMod.sCsb.InsertGlobalParaMemo("NConnectionString", sConnName)
                    sBiz.sSpxxMod.sCsb.InsertGlobalParaMemo("DBSERVER", txtServer.Text)
                    sBiz.sSpxxMod.sCsb.InsertGlobalParaMemo("DBNAME", txtDbName.Text)
                    ' The password is kept only inside the encrypted connection string.
                    sBiz.sSpxxMod.sCsb.InsertGlobalParaMemo("DBUSER", txtUser.Text)

                End If
                DialogResult = DialogResult.OK
                Me.Hide()
            Catch ex As Exception
                Call clsTTrace.TraceError(ex)
                Call MsgBox("出错了:" & ex.Message)
            End Try
        End If
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The database name is not checked and may be empty; the untrimmed values are what get used.
    ''' </summary>
    Private Function CheckForm() As Boolean
        If txtServer.Text.Trim.Length = 0 Then
            Call MsgBox("请输入服务器名")
            txtServer.Focus()
            Return False
        End If
        If txtUser.Text.Trim.Length = 0 Then
            Call MsgBox("请输入数据库用户名")
            txtUser.Focus()
            Return False
        End If

        If txtPasswd.Text.Trim.Length = 0 Then
            Call MsgBox("请输入数据库用户密码")
            txtPasswd.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub frmDBSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Any error leaves the fields unfilled and is swallowed.
            txtServer.Text = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("DBSERVER")
            txtDbName.Text = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("DBNAME")
            txtUser.Text = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("DBUSER")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            Dim sConnName As String = sBiz.sSpxxMod.sGCsb.GetDbConnectDefine("NSSMTESTDB")
            ' An empty definition leaves the fields editable and the config unchanged; unticking
            ' re-enables them.
            If sConnName <> "" Then
                ' The Enabled guard stops a repeated tick from saving the fixed host as the
                ' previous server.
                If txtServer.Enabled Then strPrevServer = txtServer.Text
                txtServer.Enabled = False
                txtServer.Text = "test.dbhost.example"
                txtDbName.Enabled = False
                txtUser.Enabled = False
                txtPasswd.Enabled = False

                If sBiz.DbType = EnumDbType.ENUM_ACCESS Then
                    ' Stored as returned, without the EncryptString step that the OK path applies.
                    sBiz.sConfig.SetConfigValue("NConnectionString", sConnName)

                End If
            End If
        ElseIf Not txtServer.Enabled Then
            txtServer.Text = strPrevServer
            txtServer.Enabled = True
            txtDbName.Enabled = True
            txtUser.Enabled = True
            txtPasswd.Enabled = True
        End If
    End Sub
End Class
