''' <summary>
''' Callers advance the public pgbMain bar while saving runs.
''' </summary>
Public Class Progress

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

End Class
