Option Strict Off
Option Explicit On

Imports PCLASS_B001.pub

''' <summary>
''' Wraps user-account storage: reads the USERS and USERGROUP tables into the typed dsUser dataset,
''' and builds INSERT, UPDATE and DELETE text for USERS that it passes to the data object given to
''' init. init must run first, since every data member calls through DataMe.
''' </summary>
Public Class clsTUsers
    Public DbType As EnumDbType ''数据库类型
    ''' <summary>
    ''' Late-bound data object; only cnnData, GetDataSet and ExecuteSQL are used on it, and these
    ''' are resolved at run time because Option Strict is Off.
    ''' </summary>
    Private DataMe As Object
    ''' <summary>
    ''' Field order matches the column order that both AddUser inserts assume: ID, name,
    ''' description, group, password, enabled flag.
    ''' </summary>
    Public Structure struUser
        Public strID As String
        Public strName As String
        Public strDesc As String
        Public strGroup As String
        Public strPwd As String
        Public bEnable As Boolean
    End Structure
    Public Sub init(ByVal DbTypeIn As EnumDbType, ByVal DataMeIn As Object)
        Me.DbType = DbTypeIn
        Me.DataMe = DataMeIn
    End Sub
    ''' <summary>
    ''' Opens the connection and reads State while it is open; Finally closes it on both paths. If
    ''' Open throws, the error is traced and the state after the failed open is returned instead.
    ''' </summary>
    Public Function GetDbState() As Integer
        Try
            Me.DataMe.cnnData.Open()
            GetDbState = Me.DataMe.cnnData.State
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            GetDbState = Me.DataMe.cnnData.State
        Finally
            Me.DataMe.cnnData.Close()
        End Try
    End Function
    ''' <summary>
    ''' Doubles every single quote so the value stays inside a single-quoted SQL literal. For
    ''' example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal strIn As String) As String
        Return Replace(strIn, "'", "''")
    End Function
    ''' <summary>
    ''' struTmp is passed ByVal, so a copy is filled and returned and the caller's variable is left
    ''' unchanged. Null columns become "" or False. If a read throws, the error is traced and the
    ''' partly filled copy is still returned.
    ''' </summary>
    Public Function ToStructure(ByVal rowIn As dsUser.USERSRow, ByVal struTmp As clsTUsers.struUser) As clsTUsers.struUser
        Try
            With rowIn
                struTmp.strID = .USER_ID
                If Not .IsUSER_NAMENull Then
                    struTmp.strName = .USER_NAME
                Else
                    struTmp.strName = ""
                End If
                If Not .IsUSER_PWDNull Then
                    struTmp.strPwd = .USER_PWD
                Else
                    struTmp.strPwd = ""
                End If
                If Not .IsUSER_DESCNull Then
                    struTmp.strDesc = .USER_DESC
                Else
                    struTmp.strDesc = ""
                End If
                If Not .IsGROUP_NAMENull Then
                    struTmp.strGroup = .GROUP_NAME
                Else
                    struTmp.strGroup = ""
                End If
                If Not .IsIS_ENABLENull Then
                    struTmp.bEnable = .IS_ENABLE
                Else
                    struTmp.bEnable = False
                End If
            End With
        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try
        Return struTmp
    End Function
    Public Function GetUserList() As dsUser
        Dim dsTmp As dsUser
        Dim strSQL As String
        dsTmp = New dsUser
        strSQL = "select * from USERS"
        ' Merge copies the rows into the typed dsUser, which gives callers strongly typed access
        ' to the USERS table.
        dsTmp.Merge(DataMe.GetDataSet(strSQL, "USERS"))
        Return dsTmp
    End Function
    Public Function GetUserGroupList() As dsUser
        Dim dsTmp As dsUser
        Dim strSQL As String
        dsTmp = New dsUser
        strSQL = "select * from USERGROUP"
        dsTmp.Merge(DataMe.GetDataSet(strSQL, "USERGROUP"))
        Return dsTmp
    End Function
    Public Function AddUser(ByVal strUserID As String, ByVal strFullName As String, ByVal strDesc As String, ByVal strPass As String) As Integer
        Dim strSQL As String
        ' The INSERT has no column list, so values bind to the table's column order. This overload
        ' always stores an empty group and an enabled flag of 'True'.
        strSQL = "insert into users values('" & SqlText(strUserID) & "','" & SqlText(strFullName) & "','" & SqlText(strDesc) & "','','" & SqlText(strPass) & "','True')"
        AddUser = DataMe.ExecuteSQL(strSQL)
    End Function
    Public Function AddUser(ByRef struUserIn As struUser) As Integer
        Dim strSQL As String
        ' CStr on a Boolean yields "True" or "False", so the flag is stored as that text.
        strSQL = "insert into users values('" & SqlText(struUserIn.strID) & "','" & SqlText(struUserIn.strName) & "','" & SqlText(struUserIn.strDesc) & "','" & SqlText(struUserIn.strGroup) & "','" & SqlText(struUserIn.strPwd) & "','" & CStr(struUserIn.bEnable) & "')"
        AddUser = DataMe.ExecuteSQL(strSQL)
    End Function
    Public Function DelUser(ByVal strUserID As String) As Integer
        Dim strSQL As String
        strSQL = "delete from  USERS where USER_ID='" & SqlText(strUserID) & "'"
        DelUser = DataMe.ExecuteSQL(strSQL)
    End Function
    Public Function PassChg(ByVal strUserId As String, ByVal strNewPass As String) As Integer
        Dim strSQL As String
        strSQL = "update users set user_pwd='" & SqlText(strNewPass) & "' where user_id='" & SqlText(strUserId) & "'"
        PassChg = DataMe.ExecuteSQL(strSQL)
    End Function
    ''' <summary>
    ''' Succeeds only when a row matches both the ID and the password. The first matching row fills
    ''' struUserIn. Any exception is traced and returns False, which looks the same to the caller as
    ''' a failed match.
    ''' </summary>
    Public Function CheckPass(ByRef struUserIn As struUser, ByVal strUserId As String, ByVal strPass As String) As Boolean
        Dim dsTmp As dsUser
        Dim rowTmp As dsUser.USERSRow
        Dim strSQL As String
        dsTmp = New dsUser
        Try
            strSQL = "select * from USERS where USER_ID='" & SqlText(strUserId) & "' and USER_PWD='" & SqlText(strPass) & "'"
            dsTmp.Merge(DataMe.GetDataSet(strSQL, "USERS"))
            If dsTmp.Tables(0).Rows.Count > 0 Then
                rowTmp = dsTmp.USERS.Item(0)
                struUserIn.strID = rowTmp.USER_ID
                If Not rowTmp.IsUSER_NAMENull Then
                    struUserIn.strName = rowTmp.USER_NAME
                Else
                    struUserIn.strName = ""
                End If
                If Not rowTmp.IsUSER_DESCNull Then
                    struUserIn.strDesc = rowTmp.USER_DESC
                Else
                    struUserIn.strDesc = ""
                End If
                If Not rowTmp.IsGROUP_NAMENull Then
                    struUserIn.strGroup = rowTmp.GROUP_NAME
                Else
                    struUserIn.strGroup = ""
                End If
                ' No null check is needed here, because a row with a null USER_PWD cannot satisfy
                ' the equality test in the WHERE clause.
                struUserIn.strPwd = rowTmp.USER_PWD
                ' In this method a null IS_ENABLE counts as enabled; ToStructure and GetUserProp
                ' treat null as disabled.
                If rowTmp.IsIS_ENABLENull Then
                    struUserIn.bEnable = True
                Else
                    struUserIn.bEnable = rowTmp.IS_ENABLE
                End If
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills the ByRef argument and also returns it. When no row matches, the struct comes back
    ''' untouched. There is no Try here, so query errors reach the caller.
    ''' </summary>
    Public Function GetUserProp(ByRef struUserIn As struUser, ByVal strUserId As String) As struUser
        Dim dsTmp As dsUser
        Dim rowTmp As dsUser.USERSRow
        Dim strSQL As String
        dsTmp = New dsUser
        strSQL = "select * from USERS where USER_ID='" & SqlText(strUserId) & "'"
        dsTmp.Merge(DataMe.GetDataSet(strSQL, "USERS"))
        If dsTmp.Tables(0).Rows.Count > 0 Then
            rowTmp = dsTmp.USERS.Item(0)
            struUserIn.strID = rowTmp.USER_ID
            If Not rowTmp.IsUSER_NAMENull Then
                struUserIn.strName = rowTmp.USER_NAME
            Else
                struUserIn.strName = ""
            End If
            If Not rowTmp.IsUSER_DESCNull Then
                struUserIn.strDesc = rowTmp.USER_DESC
            Else
                struUserIn.strDesc = ""
            End If
            If Not rowTmp.IsGROUP_NAMENull Then
                struUserIn.strGroup = rowTmp.GROUP_NAME
            Else
                struUserIn.strGroup = ""
            End If
            If Not rowTmp.IsUSER_PWDNull Then
                struUserIn.strPwd = rowTmp.USER_PWD
            Else
                struUserIn.strPwd = ""
            End If
            If Not rowTmp.IsIS_ENABLENull Then
                ' Boolean.Parse accepts only "True" or "False" text, ignoring case and surrounding
                ' spaces, and throws on any other value.
                struUserIn.bEnable = Boolean.Parse(rowTmp.IS_ENABLE)
            Else
                struUserIn.bEnable = False
            End If
            Return struUserIn
        Else
            Return struUserIn
        End If
    End Function
End Class
