Imports System.Text

Namespace pub

    ''' <summary>汉字处理: pinyin initials (商品简码) of a name.</summary>
    Public Class clsTChn

        ' GB2312 first-level hanzi are ordered by pinyin: a character whose code (high byte * 256 +
        ' low byte) is at or above Bounds(i) and below Bounds(i + 1) starts with Letters(i). The
        ' first-level area ends at 55289 (D7F9); second-level hanzi are ordered by radical instead.
        Private Shared ReadOnly Bounds() As Integer = {45217, 45253, 45761, 46318, 46826, 47010, 47297, 47614, 48119, 49062, 49324, 49896, 50371, 50614, 50622, 50906, 51387, 51446, 52218, 52698, 52980, 53689, 54481, 55290}
        Private Const Letters As String = "ABCDEFGHJKLMNOPQRSTWXYZ"

        ''' <summary>
        ''' 拼音首字母: each first-level hanzi becomes its upper-case initial, ASCII letters are upper-cased,
        ''' digits stay, everything else (blanks, punctuation, hanzi outside the first level) is left
        ''' out. "可口可乐 500ml" gives "KKKL500ML".
        ''' </summary>
        Public Shared Function GetPyAbbr(ByVal strName As String) As String
            If String.IsNullOrEmpty(strName) Then Return ""
            Dim gb As Encoding = Encoding.GetEncoding(936)
            Dim sb As New StringBuilder
            For Each ch As Char In strName
                If ch < ChrW(128) Then
                    If Char.IsLetterOrDigit(ch) Then sb.Append(Char.ToUpperInvariant(ch))
                    Continue For
                End If
                Dim b() As Byte = gb.GetBytes(ch.ToString())
                If b.Length <> 2 Then Continue For
                Dim code As Integer = CInt(b(0)) * 256 + b(1)
                For i As Integer = 0 To Letters.Length - 1
                    If code >= Bounds(i) AndAlso code < Bounds(i + 1) Then
                        sb.Append(Letters(i))
                        Exit For
                    End If
                Next
            Next
            Return sb.ToString()
        End Function

    End Class

End Namespace
