Imports System.Data.SqlClient

''' <summary>
''' 远程商品库的表: creates on the remote database each table and view of the resource script
''' GSpxx.sql that is not there yet, once per connection string (as the user centre does with its
''' own script).
''' </summary>
Friend Module modGDb

    Private ReadOnly lstReady As New List(Of String)

    Friend Sub EnsureGDb(ByVal strConn As String)
        SyncLock lstReady
            If lstReady.Contains(strConn) Then Exit Sub
        End SyncLock
        Dim strScript As String
        Using sr As New IO.StreamReader(GetType(modGDb).Assembly.GetManifestResourceStream("libGSpxx.GSpxx.sql"), System.Text.Encoding.UTF8)
            strScript = sr.ReadToEnd()
        End Using
        Using cnn As New SqlConnection(strConn)
            cnn.Open()
            For Each strStmt As String In strScript.Split(";"c)
                Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(strStmt, "CREATE\s+(TABLE|VIEW)\s+(\w+)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                If Not m.Success Then Continue For
                Using cmd As New SqlCommand("select count(*) from INFORMATION_SCHEMA.TABLES where TABLE_NAME=@N", cnn)
                    cmd.Parameters.Add("@N", SqlDbType.VarChar, 128).Value = m.Groups(2).Value
                    If CInt(cmd.ExecuteScalar()) > 0 Then Continue For
                End Using
                Using cmd As New SqlCommand(strStmt.Substring(m.Index), cnn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        SyncLock lstReady
            If Not lstReady.Contains(strConn) Then lstReady.Add(strConn)
        End SyncLock
    End Sub

End Module
