Namespace pub

    ''' <summary>公共函数 of PCLASS_C001. wclUser (frmMemRegV2.vb) imports it but calls no member.</summary>
    Public NotInheritable Class clsCFun
        Private Sub New()
        End Sub
    End Class

End Namespace
