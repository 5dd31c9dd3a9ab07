Imports System.IO

Namespace pub

    ''' <summary>
    ''' 跟踪: error and operation trace. A Module, so files that import PCLASS_B001.pub (or
    ''' PCLASS_B001.pub.clsTTrace) may call TraceError bare. Each entry goes to System.Diagnostics.Trace
    ''' and is appended to trace.log in the program folder. Tracing never throws.
    ''' </summary>
    Public Module clsTTrace

        Private ReadOnly lockMe As New Object

        ''' <summary>The file every entry is appended to (program folder\trace.log).</summary>
        Private ReadOnly Property TraceFile() As String
            Get
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "trace.log")
            End Get
        End Property

        Public Sub TraceError(ByVal ex As Exception)
            If ex Is Nothing Then Return
            WriteEntry("错误", ex.GetType().Name & ": " & ex.Message & Environment.NewLine & ex.StackTrace)
        End Sub

        Public Sub TraceInformation(ByVal strAction As String, ByVal strUser As String, ByVal strMemo As String)
            WriteEntry("信息", strAction & " | " & strUser & " | " & strMemo)
        End Sub

        Private Sub WriteEntry(ByVal strKind As String, ByVal strText As String)
            Dim strLine As String = Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & strKind & " " & strText
            Try
                SyncLock lockMe
                    Trace.WriteLine(strLine)
                    File.AppendAllText(TraceFile, strLine & Environment.NewLine, System.Text.Encoding.UTF8)
                End SyncLock
            Catch
                ' A trace that cannot be written is dropped: tracing must not raise a second error.
            End Try
        End Sub

    End Module

End Namespace
