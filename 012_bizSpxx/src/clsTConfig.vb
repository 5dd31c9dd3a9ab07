Imports System.Configuration

Namespace pub

    ''' <summary>
    ''' 本地配置: the appSettings of the running program's .config file (NConnectionString,
    ''' SqlServerAddr ...). Values are written at once, so a new clsTBizSpxx reads them.
    ''' </summary>
    Public Class clsTConfig

        Private Function OpenConfig() As Configuration
            Return ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
        End Function

        Public Sub SetConfigValue(ByVal strKey As String, ByVal strValue As String)
            Dim cfg As Configuration = OpenConfig()
            If cfg.AppSettings.Settings(strKey) Is Nothing Then
                cfg.AppSettings.Settings.Add(strKey, strValue)
            Else
                cfg.AppSettings.Settings(strKey).Value = strValue
            End If
            cfg.Save(ConfigurationSaveMode.Modified)
            ConfigurationManager.RefreshSection("appSettings")
        End Sub

        ''' <summary>"" when the key is not set.</summary>
        Public Function GetConfigValue(ByVal strKey As String) As String
            Dim el As KeyValueConfigurationElement = OpenConfig().AppSettings.Settings(strKey)
            If el Is Nothing OrElse el.Value Is Nothing Then Return ""
            Return el.Value
        End Function

    End Class

    ''' <summary>
    ''' 密码加密: the one-way cipher kept in VVUSERS.VV_PWD (MD5 of the UTF-8 text, 32 hex digits).
    ''' </summary>
    Public Class clsTSafe
        Public Function EnCrypt(ByVal strIn As String) As String
            If strIn Is Nothing Then strIn = ""
            Using md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
                Dim b() As Byte = md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(strIn))
                Dim sb As New System.Text.StringBuilder
                For Each x As Byte In b
                    sb.Append(x.ToString("X2"))
                Next
                Return sb.ToString
            End Using
        End Function
    End Class

    ''' <summary>邮件: the address check (mail itself goes through the user centre, sVVUser.SendMail).</summary>
    Public Class clsTMail
        Public Function IsValidEmail(ByVal strIn As String) As Boolean
            If strIn Is Nothing Then Return False
            Return System.Text.RegularExpressions.Regex.IsMatch(strIn.Trim, "^[\w\.\-\+]+@[\w\-]+(\.[\w\-]+)+$")
        End Function
    End Class

End Namespace
