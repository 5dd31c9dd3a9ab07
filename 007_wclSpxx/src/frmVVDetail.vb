''' <summary>
''' Shows one user's details from the DsVVUserInfo1 dataset. The mobile number is masked unless the
''' first info row has VV_PROTECT equal to 0. The window is titled with the user's name and ID, and
''' the two web labels open their text through the shell. Load does all the data shaping; the link
''' handlers only read label text.
''' </summary>
Public Class frmVVDetail
    Public sBiz As bizSpxx.pub.clsTBizSpxx


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmVVDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Stays False when the info table is missing, empty or its protect field is null, so each
        ' of those cases masks the number.
        Dim bHave As Boolean = False

        If Not IsNothing(DsVVUserInfo1.VVUSERINFO) Then
            If DsVVUserInfo1.VVUSERINFO.Count > 0 Then
                If Not DsVVUserInfo1.VVUSERINFO(0).IsVV_PROTECTNull Then
                    If DsVVUserInfo1.VVUSERINFO(0).VV_PROTECT = 0 Then
                        bHave = True
                    End If
                End If
            End If
        End If

        ' Replaces the value stored in the first user row, not only what is displayed.
        If Not bHave AndAlso DsVVUserInfo1.VVUSERS.Count > 0 Then
            DsVVUserInfo1.VVUSERS(0).VV_MOBILE = "139********"
        End If

        If Not IsNothing(DsVVUserInfo1.VVUSERS) Then
            If DsVVUserInfo1.VVUSERS.Count > 0 Then
                ' For example, name "Li" and ID 42 give the title "Li(42)信息".
                Me.Text = DsVVUserInfo1.VVUSERS(0).VV_NAME & "(" & DsVVUserInfo1.VVUSERS(0).VV_ID & ")信息"
            End If
        End If
    End Sub

    Private Sub lblVV_Web_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblVV_Web.LinkClicked
        Dim sd As String = lblVV_Web.Text
        If Not (sd.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse sd.StartsWith("https://", StringComparison.OrdinalIgnoreCase)) Then
            sd = "http://" & sd
        End If
        System.Diagnostics.Process.Start(sd)
    End Sub

    Private Sub lblCo_Web_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblCo_Web.LinkClicked
        Dim sd As String = lblCo_Web.Text
        ' Same scheme rule as the personal web link.
        If Not (sd.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse sd.StartsWith("https://", StringComparison.OrdinalIgnoreCase)) Then
            sd = "http://" & sd
        End If
        System.Diagnostics.Process.Start(sd)
    End Sub
End Class
