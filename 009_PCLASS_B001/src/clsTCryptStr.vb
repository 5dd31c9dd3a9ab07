Imports System.Text

Namespace pub

    ''' <summary>
    ''' 字符串加密: goods names (and the stored connection string) are kept encrypted. The cipher is
    ''' deterministic and works character by character, so a search compares EncryptString(text)
    ''' with the stored value (= and LIKE '%...%' both work). Each UTF-16 character becomes four
    ''' characters of the alphabet below (no Chinese, no quote, no LIKE wildcard), the last carrying
    ''' a check. DecryptString returns text that is not such a cipher unchanged, as names may be
    ''' stored plain.
    ''' </summary>
    Public Class clsTCryptStr

        Private Const Alphabet As String = "QWERTYUPASDFGHJKLZXCVBNM23456789"
        Private Const KeyMul As Integer = 40503
        Private Const KeyAdd As Integer = 7919

        Public Function EncryptString(ByVal strIn As String) As String
            If String.IsNullOrEmpty(strIn) Then Return strIn
            Dim sb As New StringBuilder(strIn.Length * 4)
            For Each ch As Char In strIn
                Dim w As Integer = CInt((CLng(AscW(ch) And &HFFFF) * KeyMul + KeyAdd) And &HFFFF)
                Dim v As Integer = (w << 4) Or Check(w)
                sb.Append(Alphabet((v >> 15) And 31))
                sb.Append(Alphabet((v >> 10) And 31))
                sb.Append(Alphabet((v >> 5) And 31))
                sb.Append(Alphabet(v And 31))
            Next
            Return sb.ToString()
        End Function

        Public Function DecryptString(ByVal strIn As String) As String
            If String.IsNullOrEmpty(strIn) OrElse strIn.Length Mod 4 <> 0 Then Return strIn
            Dim inv As Long = Inverse(KeyMul)
            Dim sb As New StringBuilder(strIn.Length \ 4)
            For i As Integer = 0 To strIn.Length - 1 Step 4
                Dim v As Integer = 0
                For j As Integer = 0 To 3
                    Dim d As Integer = Alphabet.IndexOf(strIn(i + j))
                    If d < 0 Then Return strIn
                    v = (v << 5) Or d
                Next
                Dim w As Integer = v >> 4
                If (v And 15) <> Check(w) Then Return strIn
                sb.Append(ChrW(CInt(((CLng(w) - KeyAdd + 65536) * inv) And &HFFFF)))
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Field values: DBNull and Nothing come back as they are.</summary>
        Public Function DecryptString(ByVal objIn As Object) As Object
            If objIn Is Nothing OrElse IsDBNull(objIn) Then Return objIn
            Return DecryptString(CStr(objIn))
        End Function

        Private Shared Function Check(ByVal w As Integer) As Integer
            Return ((w Xor (w >> 4) Xor (w >> 8) Xor (w >> 12)) + 5) And 15
        End Function

        ''' <summary>Multiplicative inverse of an odd number modulo 65536.</summary>
        Private Shared Function Inverse(ByVal a As Long) As Long
            Dim x As Long = a
            For i As Integer = 1 To 5
                x = (x * (2 - a * x)) And &HFFFFL
            Next
            Return x And &HFFFFL
        End Function

    End Class

End Namespace
