Imports PCLASS_B001.pub

''' <summary>
''' 商品退货: goods returned to the supplier. The purchase document screen with its lines entered as
''' 采购退货 (EnumKcbdType_Spcgth): frmSetup_spcg stores each with a negative quantity and takes it
''' off the stock, and the document's amount is negative.
''' </summary>
Public Class frmSP_JHXX_TH_V2
    Inherits frmSP_JHXX_V2

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        enumKcbd = EnumKcbdType.EnumKcbdType_Spcgth
    End Sub
End Class
