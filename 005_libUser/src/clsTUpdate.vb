Option Strict Off
Option Explicit On
Imports System.Net
Imports System.IO
Imports System.Math
Imports System.Data.SqlClient
Imports PCLASS_B001

Public Class clsTUpdate

    ''' <summary>
    ''' One WebClient per instance, reused for the version list and for every file that list names;
    ''' each URL is built by appending a relative path to My.Settings.UpdateDownUrl.
    ''' </summary>
    Dim myWebClient As New System.Net.WebClient

    ''' <summary>
    ''' Same flow as UpdateFile but driven by UpdateVER.TXT and LOCALUpdateVER.TXT, so the two
    ''' update channels keep separate local versions.
    ''' </summary>
    Public Sub UpdateFileMe()
        Dim strFileVER As String
        Dim strFileVER1 As String
        Dim srReader As StreamReader
        Dim sReader1 As StreamReader
        Dim strFileIn As String

        Try

            If System.IO.File.Exists("LOCALUpdateVER.TXT") Then
                srReader = New StreamReader("LOCALUpdateVER.TXT")
                strFileVER = srReader.ReadLine()
                srReader.Close()
                Console.WriteLine("本地文件时间:" & strFileVER)
            Else
                ' With no local record the version is "0", which makes the remote list apply
                ' whenever its first line sorts after "0".
                strFileVER = "0"
                Console.WriteLine("没有发现本地文件")
            End If

            Console.WriteLine("正在连接远程服务器...")
            myWebClient.DownloadFile(My.Settings.UpdateDownUrl & "WIS/UpdateVER.TXT", "UpdateVER.TXT")
            Console.WriteLine("正在获取远程文件时间...")
            If Not System.IO.File.Exists("UpdateVER.TXT") Then
                Console.WriteLine("很抱歉,网络文件下载失败")
                Exit Sub
            End If

            Try

                sReader1 = New StreamReader("UpdateVER.TXT")
                strFileVER1 = sReader1.ReadLine()
                Console.WriteLine("远程文件时间:" & strFileVER1)
                ' Plain String comparison, so the versions are ordered character by character;
                ' "0200" sorts after "0150", but only equal-length values order like numbers.
                If strFileVER < strFileVER1 Then
                    strFileIn = sReader1.ReadLine()
                    ' A blank line ends the list, and so does end of file, because ReadLine then
                    ' returns Nothing, which VB treats as equal to "".
                    While (strFileIn <> "")
                        DownFile(strFileIn)
                        strFileIn = sReader1.ReadLine()
                    End While
                End If
                sReader1.Close()
                ' Reached only when every listed download succeeded; a DownFile exception jumps to
                ' the catch below, so the local version stays old and the next run fetches the
                ' whole list again.
                System.IO.File.Copy("UpdateVER.TXT", "LOCALUpdateVER.TXT", True)
                System.IO.File.Delete("UpdateVER.TXT")

            Catch eDog2 As Exception
                pub.clsTTrace.TraceError(eDog2)
                If Not IsNothing(sReader1) Then sReader1.Close()

            End Try

        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
            Console.WriteLine("出错号10002,下载单个文件时出错:" & ex.Message)

        End Try
    End Sub


    Public Sub UpdateFile()
        Dim strFileVER As String
        Dim strFileVER1 As String
        Dim srReader As StreamReader
        Dim sReader1 As StreamReader
        Dim strFileIn As String

        Try

            If System.IO.File.Exists("LOCALVER.TXT") Then
                srReader = New StreamReader("LOCALVER.TXT")
                strFileVER = srReader.ReadLine()
                srReader.Close()
                Console.WriteLine("本地文件时间:" & strFileVER)
            Else
                strFileVER = "0"
                Console.WriteLine("没有发现本地文件")
            End If

            Console.WriteLine("正在连接远程服务器...")
            myWebClient.DownloadFile(My.Settings.UpdateDownUrl & "WIS/POSVER.TXT", "POSVER.TXT")
            Console.WriteLine("正在获取远程文件时间...")
            If Not System.IO.File.Exists("POSVER.TXT") Then
                Console.WriteLine("很抱歉,网络文件下载失败")
                Exit Sub
            End If

            Try

                sReader1 = New StreamReader("POSVER.TXT")
                strFileVER1 = sReader1.ReadLine()
                Console.WriteLine("远程文件时间:" & strFileVER1)
                If strFileVER < strFileVER1 Then
                    strFileIn = sReader1.ReadLine()
                    While (strFileIn <> "")
                        DownFile(strFileIn)
                        strFileIn = sReader1.ReadLine()
                    End While
                End If
                sReader1.Close()
                System.IO.File.Copy("POSVER.TXT", "LOCALVER.TXT", True)
                System.IO.File.Delete("POSVER.TXT")

            Catch eDog2 As Exception
                pub.clsTTrace.TraceError(eDog2)
                If Not IsNothing(sReader1) Then sReader1.Close()

            End Try

        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
            Console.WriteLine("出错号10002,下载单个文件时出错:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Downloads a listed path to the same relative path locally, and rethrows any failure so the
    ''' caller's loop stops before recording the new version.
    ''' </summary>
    Public Sub DownFile(ByVal strFileIn As String)
        Dim msg As String

        msg = "正在下载示例商店文件" & strFileIn

        Console.WriteLine(msg)
        Try
            ' Refuses paths such as "..\x.dll" that would resolve outside the working directory.
            If Not IsUnderCurrentDirectory(strFileIn) Then
                Throw New ArgumentException("文件路径无效:" & strFileIn)
            End If
            myWebClient.DownloadFile(My.Settings.UpdateDownUrl & strFileIn, strFileIn)
            Console.WriteLine("完成文件下载:" & strFileIn)
        Catch eDog5 As Exception
            pub.clsTTrace.TraceError(eDog5)
            Throw
        End Try
    End Sub

    Private Shared Function IsUnderCurrentDirectory(ByVal strPath As String) As Boolean
        ' The trailing separator keeps a sibling like "C:\app2\x" from passing as inside "C:\app\"
        ' through the prefix test.
        Dim strBase As String = Path.GetFullPath(Directory.GetCurrentDirectory())
        If Not strBase.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            strBase &= Path.DirectorySeparatorChar.ToString()
        End If
        ' Example: base "C:\app\" with "sub\a.dll" gives "C:\app\sub\a.dll", which passes;
        ' "..\a.dll" gives "C:\a.dll", which fails. The comparison ignores case.
        Dim strFull As String = Path.GetFullPath(Path.Combine(strBase, strPath))
        Return strFull.StartsWith(strBase, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Unlike the one-argument overload, this one saves to a caller-chosen local name, applies no
    ''' directory check, and only logs a failure instead of rethrowing, so callers cannot tell
    ''' whether the download worked.
    ''' </summary>
    Public Sub DownFile(ByVal strFileIn As String, ByVal strFileLocal As String)
        Dim msg As String

        msg = "正在下载示例商店文件" & strFileIn

        Console.WriteLine(msg)
        Try
            myWebClient.DownloadFile(My.Settings.UpdateDownUrl & strFileIn, strFileLocal)
            Console.WriteLine("完成文件下载:" & strFileIn)
        Catch eDog5 As Exception
            pub.clsTTrace.TraceError(eDog5)
        End Try
    End Sub

End Class
