Imports System.IO
Imports System.Net

Namespace pub

    ''' <summary>
    ''' FTP 下载: fetches a file from an FTP folder into the current directory (libSpxx
    ''' GetSpxxDbToLocal downloads ydsale.rar with it).
    ''' </summary>
    Public Class clsTFtp

        Private ReadOnly strBaseUri As String
        Private ReadOnly cred As NetworkCredential
        Private lastResponse As FtpWebResponse

        ''' <summary>strUri: the folder, e.g. ftp://host/path/; user and password of the server.</summary>
        Public Sub New(ByVal strUri As String, ByVal strUser As String, ByVal strPassword As String)
            strBaseUri = strUri.TrimEnd("/"c) & "/"
            cred = New NetworkCredential(strUser, strPassword)
        End Sub

        ''' <summary>Downloads the remote file of that name to the current directory (same name).</summary>
        Public Sub DownloadFile(ByVal strRemoteName As String)
            Dim req As FtpWebRequest = CType(WebRequest.Create(strBaseUri & strRemoteName), FtpWebRequest)
            req.Method = WebRequestMethods.Ftp.DownloadFile
            req.Credentials = cred
            req.UseBinary = True
            lastResponse = CType(req.GetResponse(), FtpWebResponse)
            Using rs As Stream = lastResponse.GetResponseStream()
                Using fs As New FileStream(Path.GetFileName(strRemoteName), FileMode.Create, FileAccess.Write)
                    rs.CopyTo(fs)
                End Using
            End Using
        End Sub

        ''' <summary>Ends the session of the last transfer.</summary>
        Public Sub CloseConnection()
            If lastResponse IsNot Nothing Then
                lastResponse.Close()
                lastResponse = Nothing
            End If
        End Sub

    End Class

End Namespace
