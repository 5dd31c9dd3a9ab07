''' <summary>
''' dsVVUser: the VV user DataSet under the name frmPassForget creates; dsVVUserInfo is the full one
''' (VVUSERS, VVCOINFO, VVUSERINFO).
''' </summary>
Public Class dsVVUser
    Inherits dsVVUserInfo
End Class
