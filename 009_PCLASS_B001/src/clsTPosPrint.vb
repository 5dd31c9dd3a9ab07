Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Win32.SafeHandles

Namespace pub

    ''' <summary>
    ''' 小票打印机: the receipt printer and the cash drawer behind it. OpenMoneyBox sends the ESC/POS
    ''' drawer kick (ESC p 0 25 250), PrintStr the receipt text (GBK), to the printer port strPort,
    ''' which the POS sets from the options screen's cbxPrint ("cbxPrint.Text"; default LPT1). COMn is
    ''' a serial port; LPTn opens the Windows device; any other name is a file the data is appended to.
    ''' </summary>
    Public Class clsTPosPrint

        Private Shared ReadOnly DrawerKick() As Byte = {27, 112, 0, 25, 250}

        <DllImport("kernel32.dll", EntryPoint:="CreateFileW", CharSet:=CharSet.Unicode, SetLastError:=True)>
        Private Shared Function CreateFile(ByVal name As String, ByVal access As UInteger, ByVal share As UInteger, ByVal security As IntPtr, ByVal mode As UInteger, ByVal flags As UInteger, ByVal template As IntPtr) As SafeFileHandle
        End Function

        Public Sub New()
        End Sub

        ''' <summary>The printer port (Config's cbxPrint); empty means LPT1.</summary>
        Public strPort As String = ""

        Private ReadOnly Property PortName() As String
            Get
                Dim s As String = strPort
                If String.IsNullOrEmpty(s) Then s = "LPT1"
                Return s.Trim
            End Get
        End Property

        ''' <summary>Opens the cash drawer. A port that cannot be written is traced.</summary>
        Public Sub OpenMoneyBox()
            Try
                WriteToPort(PortName, DrawerKick)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        End Sub

        ''' <summary>Prints the receipt text. A port that cannot be written is traced.</summary>
        Public Sub PrintStr(ByVal strText As String)
            Try
                WriteToPort(PortName, System.Text.Encoding.GetEncoding(936).GetBytes(strText))
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        End Sub

        Private Shared Sub WriteToPort(ByVal strPort As String, ByVal data() As Byte)
            Dim bWindows As Boolean = (Environment.OSVersion.Platform = PlatformID.Win32NT)
            If strPort.StartsWith("COM", StringComparison.OrdinalIgnoreCase) AndAlso IsDeviceName(strPort) Then
                Using sp As New System.IO.Ports.SerialPort(strPort, 9600)
                    sp.Open()
                    sp.Write(data, 0, data.Length)
                End Using
            ElseIf bWindows AndAlso IsDeviceName(strPort) Then
                Using h As SafeFileHandle = CreateFile(strPort, &H40000000UI, 0, IntPtr.Zero, 3, 0, IntPtr.Zero)
                    If h.IsInvalid Then Throw New IOException("无法打开打印端口 " & strPort)
                    Using fs As New FileStream(h, FileAccess.Write)
                        fs.Write(data, 0, data.Length)
                    End Using
                End Using
            Else
                Using fs As New FileStream(strPort, FileMode.Append, FileAccess.Write)
                    fs.Write(data, 0, data.Length)
                End Using
            End If
        End Sub

        ''' <summary>COM1..COM9 / LPT1..LPT9 (optionally with a colon).</summary>
        Private Shared Function IsDeviceName(ByVal s As String) As Boolean
            Return System.Text.RegularExpressions.Regex.IsMatch(s, "^(COM|LPT)[0-9]+:?$", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        End Function

    End Class

End Namespace
