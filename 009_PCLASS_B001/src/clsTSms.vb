Imports System.Text.RegularExpressions

Namespace pub

    ''' <summary>短信: the number check of the SMS screens.</summary>
    Public Class clsTSms

        ''' <summary>A mainland mobile number: 11 digits, 1 then 3-9 (surrounding blanks ignored).</summary>
        Public Shared Function IsValidMobile(ByVal strMobile As String) As Boolean
            If strMobile Is Nothing Then Return False
            Return Regex.IsMatch(strMobile.Trim, "^1[3-9][0-9]{9}$")
        End Function

    End Class

    ''' <summary>One queued SMS: receiver and text (sBiz.lstMobileList holds a list of them).</summary>
    Public Class SmsMessage
        Public Property Mobile As String
        Public Property Content As String
    End Class

End Namespace
