Imports System.Data.SqlClient

Namespace pub

    ''' <summary>
    ''' 远程全局参数 (table GCSB on the remote database): predefined values every installation can
    ''' read, such as the connection of the test data centre.
    ''' </summary>
    Public Class clsTGCsb

        Private strConn As String = ""

        Public Sub init(ByVal strConnIn As String)
            strConn = strConnIn
        End Sub

        ''' <summary>
        ''' The predefined (encrypted) connection string stored under strName, "" when there is none
        ''' or the remote database cannot be reached.
        ''' </summary>
        Public Function GetDbConnectDefine(ByVal strName As String) As String
            Try
                If strConn = "" Then Return ""
                EnsureGDb(strConn)
                Using cnn As New SqlConnection(strConn)
                    Using cmd As New SqlCommand("select CS_Memo from GCSB where CS_ParaCode=@CODE", cnn)
                        cmd.Parameters.Add("@CODE", SqlDbType.VarChar, 50).Value = strName
                        cnn.Open()
                        Dim o As Object = cmd.ExecuteScalar()
                        If o Is Nothing OrElse IsDBNull(o) Then Return ""
                        Return CStr(o)
                    End Using
                End Using
            Catch ex As Exception
                PCLASS_B001.pub.clsTTrace.TraceError(ex)
                Return ""
            End Try
        End Function

    End Class

End Namespace
