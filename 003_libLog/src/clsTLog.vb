''' <summary>
''' Writes operation log rows to a database table and reads them back, using the database type and
''' data object that init stores, so init must run before AddLog or GetLog. AddLog gets an ID from
''' the data object, takes the current time, local IP and host name, and executes an INSERT. GetLog
''' clears the passed dataset and merges the query result into it.
''' </summary>
Public Class clsTLog


    Dim DbType As PCLASS_B001.pub.EnumDbType
    Dim DataMe As Object


    Public Sub init(ByVal DbTypeIn As PCLASS_B001.pub.EnumDbType, ByVal DataMeIn As Object)

        DbType = DbTypeIn
        DataMe = DataMeIn
    End Sub

    Public Sub AddLog(ByVal strCZNR As String, ByVal strUserName As String, ByVal strMemo As String)
        Dim strSQL As String
        Dim strCZID As String
        Dim strTime As String

        Dim strIP As String
        Dim strHotName As String


        strCZID = DataMe.GetCZID("311")
        strTime = Now.ToString
        Dim HotIP As New PCLASS_C001.pub.clsTHost
        strIP = HotIP.LocalIp
        strHotName = HotIP.LocalHostName
        ' A Nothing user name is recorded with a fixed guest operator value instead.
        If IsNothing(strUserName) Then
            ' Single quotes are doubled so the text stays inside its SQL literal, e.g. O'Neil
            ' becomes O''Neil.
            strSQL = "insert into 操作信息表 (操作ID,操作内容,操作人员,操作时间,单位,登陆IP,登陆用户,计算机名,软件版本)  values ('" & strCZID & "','客服" & Replace(strCZNR, "'", "''") & "','游客','" & strTime & "','NONE','" & strIP & "','NONE','" & strHotName & "','NONE')"
        Else
            strSQL = "insert into 操作信息表 (操作ID,操作内容,操作人员,操作时间,单位,登陆IP,登陆用户,计算机名,软件版本)  values ('" & strCZID & "','客服" & Replace(strCZNR, "'", "''") & "','" & Replace(strUserName, "'", "''") & "','" & strTime & "','NONE','" & strIP & "','NONE','" & strHotName & "','NONE')"
        End If

        DataMe.ExecuteSQL(strSQL)

    End Sub

    Public Sub AddLog(ByVal strCZNR As String, ByVal VV_ID As Decimal, ByVal strMemo As String)
        If Not IsNothing(VV_ID) Then
            ' Forwards the ID's string form as the user name, so 12 is logged as "12".
            AddLog(strCZNR, VV_ID.ToString, strMemo)
        End If
    End Sub

    Public Function GetLog(ByVal dsLogIn As Object, ByVal strWhere As String) As dsLog
        Dim strSQL As String = "select *  from  操作信息表 where " & strWhere

        ' Clearing first keeps rows from piling up across repeated calls with the same dataset.
        dsLogIn.Clear()
        Try
            dsLogIn.Merge(DataMe.GetDataSet(strSQL, "操作信息表"))
            Return dsLogIn
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            ' The error is traced, then rethrown with its original stack.
            Throw
        End Try

    End Function


End Class
