Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>The report screens' images (My.Resources).</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SalesReport.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property btnClose16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btnClose16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnStat16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btnStat16"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
