''' <summary>
''' 用户中心 and 商品 (libSpxx clsTSpxx.8.vb / clsTSpxx.7.vb import their members): they hold none; the user
''' centre's work is in clsTVVReg.
''' </summary>
Public Class clsTUserCenter
End Class

Public Class clsTSp
End Class
