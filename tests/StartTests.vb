Imports System.Windows.Forms
Imports PCLASS_B001.pub
Imports bizSpxx.pub
Imports Xunit

''' <summary>
''' The program's start (JALDERIX modPub.Main): each mode opens its login form with the launcher's business
''' object for that edition; no mode opens nothing.
''' </summary>
<Collection("bizSpxx")>
Public Class StartTests

    ''' <summary>Runs Main with the argument; returns the first form other than the splash that it shows (closed with Cancel).</summary>
    Private Shared Function FirstFormShown(strMode As String) As Form
        Dim conn As String = ""
        BizTestSetup.NewBiz(conn)
        Dim shown As Form = Nothing
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If f.Visible AndAlso f.GetType.Name <> "frmWelcome" Then
                                         shown = f
                                         tmr.Stop()
                                         f.DialogResult = DialogResult.Cancel
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Dim main = System.Reflection.Assembly.Load("JALDERIX").GetType("JALDERIX.modPub").GetMethod("Main")
        main.Invoke(Nothing, New Object() {If(strMode = "", New String() {}, New String() {strMode})})
        tmr.Stop()
        Return shown
    End Function

    <Theory>
    <InlineData("WSSM", "WLogin", EnumDbType.Lx_Local)>
    <InlineData("NSSM", "NLogin", EnumDbType.Lx_Ncc)>
    <InlineData("SSSM", "SLogin", EnumDbType.Lx_Ssn)>
    <InlineData("SSMAdm", "WAdmLogin", EnumDbType.Lx_Ncc)>
    Public Sub EachMode_OpensItsLoginWithTheBusinessObject(strMode As String, strLogin As String, dt As EnumDbType)
        Dim f = FirstFormShown(strMode)
        Assert.NotNull(f)
        Assert.Equal(strLogin, f.GetType.Name)
        Dim sBiz = CType(f.GetType.GetField("sBiz").GetValue(f), clsTBizSpxx)
        Assert.Equal(dt, sBiz.DbType)
    End Sub

    <Fact>
    Public Sub NoArgument_OpensNothing()
        Assert.Null(FirstFormShown(""))
    End Sub
End Class
