' Drives an LED display and a money box over a serial port through three native functions in
' api_com.dll. Init opens the port at 2400 baud and Connect sends ESC "@". The show and open
' methods each build a short control string and pass it with its character count to com_send,
' which takes no port number, so they rely on the port Init opened. Disconnect calls com_rest. The
' Integer methods return 1 when com_send returns True, 0 when it returns False, and -1 after
' tracing a thrown exception.
Imports PCLASS_B001.pub
Imports PCLASS_C001.pub
Imports System.Runtime.InteropServices
Public Class clsTLED

    <DllImport("api_com.dll", EntryPoint:="com_init", ExactSpelling:=True, CharSet:=Runtime.InteropServices.CharSet.Ansi, SetLastError:=True)> _
    Public Shared Function com_init(ByVal com As Integer, ByVal baud As Integer) As Boolean
    End Function
    <DllImport("api_com.dll", EntryPoint:="com_send", ExactSpelling:=True, CharSet:=Runtime.InteropServices.CharSet.Ansi, SetLastError:=True)> _
    Public Shared Function com_send(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef buf As String, ByVal lens As Long) As Boolean
    End Function
    <DllImport("api_com.dll", EntryPoint:="com_rest", ExactSpelling:=True, CharSet:=Runtime.InteropServices.CharSet.Ansi, SetLastError:=True)> _
    Public Shared Function com_rest() As Boolean
    End Function
    Public Enum LEDState
        stClear = 0
        stPrice = 1
        stTotle = 2
        stReceive = 3
        stReturn = 4
    End Enum
    Private newbEnable As Boolean
    Public Property bEnable() As Boolean
        Get
            Return Me.newbEnable
        End Get
        Set(ByVal Value As Boolean)
            Me.newbEnable = Value
        End Set
    End Property
    Public Function Init(ByVal iComNum As Integer) As Boolean
        ' The baud rate is fixed, so only the port number varies between calls.
        If (com_init(iComNum, 2400)) Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Sub Connect()
        Dim buf As String
        buf = Chr(&H1B) & "@"
        com_send(buf, Len(buf))
    End Sub

    Public Sub Disconnect()
        com_rest()
    End Sub
    Public Function ShowLEDCurry(ByVal strPrice As String) As Integer
        Dim buf As String
        buf = ""
        ' A form feed is sent alone before the amount. If this send throws, the error is only
        ' traced and the amount is still sent.
        buf = Chr(&HC)
        Dim strShow As String
        Try
            com_send(buf, Len(buf))
        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try
        ' Decimal.Parse is outside any Try, so unparseable text throws to the caller. The format
        ' keeps two decimals and at least one integer digit, so "12.5" becomes "12.50" and ".5"
        ' becomes "0.50".
        strShow = Decimal.Parse(strPrice).ToString("#####0.00")
        buf = Chr(&H1B) & "QA" & strShow & Chr(13)
        Try
            If com_send(buf, Len(buf)) Then
                ShowLEDCurry = 1
            Else
                ShowLEDCurry = 0
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            ShowLEDCurry = -1
        End Try
    End Function
    Public Function ShowLEDState(ByVal stState As LEDState) As Integer
        Dim buf As String
        ' The enum member's number, such as "1" for stPrice, follows ESC "s".
        buf = Chr(&H1B) & "s" & CInt(stState).ToString()
        Try
            If com_send(buf, Len(buf)) Then
                ShowLEDState = 1
            Else
                ShowLEDState = 0
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            ShowLEDState = -1
        End Try
    End Function

    Public Function OpenMoneyBox() As Integer
        Dim buf As String = Chr(&H2) & "M"
        Try
            If com_send(buf, Len(buf)) Then
                OpenMoneyBox = 1
            Else
                OpenMoneyBox = 0
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            OpenMoneyBox = -1
        End Try
    End Function

    Public Sub New()
        MyBase.New()
    End Sub
End Class
