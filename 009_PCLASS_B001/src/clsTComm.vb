Imports System.Runtime.InteropServices

Namespace pub

    ''' <summary>
    ''' 公共函数: operation IDs, the numeric key filter of the entry boxes, setting checks and the
    ''' POS global hotkey (user32 RegisterHotKey; under Mono there is no user32, and the hotkey calls
    ''' then do nothing).
    ''' </summary>
    Public Class clsTComm

        Private Const WM_HOTKEY As Integer = &H312
        Private Const MOD_ALT As Integer = &H1
        Private Const MOD_CONTROL As Integer = &H2
        Private Const HOTKEY_ID As Integer = &HB001

        <DllImport("user32.dll", EntryPoint:="RegisterHotKey", SetLastError:=True)>
        Private Shared Function RegisterHotKeyApi(ByVal hWnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Integer) As Boolean
        End Function

        <DllImport("user32.dll", EntryPoint:="UnregisterHotKey", SetLastError:=True)>
        Private Shared Function UnregisterHotKeyApi(ByVal hWnd As IntPtr, ByVal id As Integer) As Boolean
        End Function

        Public Sub New()
        End Sub

        ''' <summary>操作ID of the type code (see clsTDbBase.GetCZID).</summary>
        Public Function GetCZID(ByVal strType As String) As String
            Return clsTDbBase.NewCZID(strType, -1)
        End Function

        ''' <summary>操作ID of the type code with its last three digits from iIndex.</summary>
        Public Function GetCZID(ByVal strType As String, ByVal iIndex As Integer) As String
            Return clsTDbBase.NewCZID(strType, iIndex)
        End Function

        ''' <summary>KeyPress filter of number boxes: digits, the decimal point and control keys pass.</summary>
        Public Sub KeyPressLimitNum(ByVal e As KeyPressEventArgs)
            If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse e.KeyChar = "."c Then Return
            e.Handled = True
        End Sub

        ''' <summary>A stored check-box setting counts as ticked when it is "True" or not stored at all.</summary>
        Public Function IsTrueOrNullEmpty(ByVal strValue As String) As Boolean
            If String.IsNullOrEmpty(strValue) OrElse strValue.Trim.Length = 0 Then Return True
            Return String.Equals(strValue.Trim, "True", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>
        ''' Registers Ctrl+Alt+key as a global hotkey of the window; WndProc brings the window back
        ''' when it is pressed. Returns False where it cannot be registered (e.g. under Mono).
        ''' </summary>
        Public Function RegisterHotKey(ByVal hWnd As IntPtr, ByVal strKey As String) As Boolean
            Try
                If String.IsNullOrEmpty(strKey) Then Return False
                Dim k As Keys = CType([Enum].Parse(GetType(Keys), strKey, True), Keys)
                Return RegisterHotKeyApi(hWnd, HOTKEY_ID, MOD_CONTROL Or MOD_ALT, CInt(k))
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Function UnRegisterHotKey(ByVal hWnd As IntPtr) As Boolean
            Try
                Return UnregisterHotKeyApi(hWnd, HOTKEY_ID)
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>On the hotkey message: restore the window if minimised and bring it to the front.</summary>
        Public Sub WndProc(ByRef m As Message, ByVal frm As Form)
            If m.Msg = WM_HOTKEY AndAlso m.WParam.ToInt32 = HOTKEY_ID AndAlso frm IsNot Nothing Then
                If frm.WindowState = FormWindowState.Minimized Then frm.WindowState = FormWindowState.Normal
                frm.Show()
                frm.Activate()
            End If
        End Sub

    End Class

End Namespace
