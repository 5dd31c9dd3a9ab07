' Part of the form class: the constructor builds the designer controls, Dispose frees the
' component container only when disposing, and each form instance creates one dataset and two
' child forms up front.
Imports System.Threading
Imports System.IO.Ports
Imports libGSpxx
Partial Public Class frmSP_POS
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' VB runs these field initializers right after MyBase.New and before InitializeComponent.
    ''' </summary>
    Dim dsSpxx1 As New libSpxx.dsSpxx
    Dim frmPosModi As New frmSP_POS_Modi  '修改POS商品
    Dim frm1 As New frmSP_POS_Select   '商品挂单
#End Region
End Class
