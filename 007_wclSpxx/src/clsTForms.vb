' Sends event-style actions to the application's screens. Each handler builds a new form, gives it
' the shared business object, and hands it to that object to be placed on the main tab control.
' Both pieces of shared state come in through the constructor and are kept for the life of the
' instance. The help-flow handler works differently: it replaces the first tab instead of adding
' one. It picks its form from the application type and a stored global setting, and passes this
' instance itself to that form.
Imports bizSpxx.pub
Imports PCLASS_B001.pub
Imports libUser
Imports wclUser

Public Class clsTForms

    ''' <summary>
    ''' Business object given to every opened form. Placing a form on the tab control is also done
    ''' through it, so every handler dereferences it and fails with a NullReferenceException if it
    ''' is Nothing.
    ''' </summary>
    Dim sBiz As clsTBizSpxx
    ''' <summary>
    ''' Main tab control, passed unchanged to bizMainFormAddChildForm or
    ''' bizMainFormReplaceChildForm. This class never reads or changes its tabs directly.
    ''' </summary>
    Dim tcMainForm As TabControl

    ''' <summary>
    ''' The references are stored without checks, so a Nothing business object only shows up later,
    ''' in whichever handler runs first.
    ''' </summary>
    Public Sub New(ByVal sBizIn As clsTBizSpxx, ByVal tcMainFormIn As TabControl)
        sBiz = sBizIn
        tcMainForm = tcMainFormIn
    End Sub

    ''' <summary>
    ''' Handlers take (sender, e) so they match System.EventHandler and can be attached directly to
    ''' click events; neither argument is read. Every handler follows the same order: create the
    ''' form, assign sBiz, then hand it over. The form already holds its business object before
    ''' bizMainFormAddChildForm does anything with it.
    ''' </summary>
    Protected Friend Sub actXt_DB_Backup(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmDbBak
        ' f is typed as Form and then cast back. The CType cannot fail, because the instance was
        ' created with exactly that type on the line above.
        CType(f, frmDbBak).sBiz = sBiz
        ' A new form instance is built on every call. Running the same action twice hands two
        ' separate forms to bizMainFormAddChildForm, and what happens to the second is decided
        ' there.
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actXt_DB_Restore(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmDbRes
        CType(f, frmDbRes).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actXt_DB_Csb(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmCSB
        CType(f, frmCSB).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actXt_DB_ViewLog(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmViewLog
        CType(f, frmViewLog).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actXt_Help_About(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmAbout
        CType(f, frmAbout).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub
    Protected Friend Sub actXt_Dealdata(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmDealData
        CType(f, frmDealData).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub
    Protected Friend Sub actXt_Config_Splc(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmConfig_splc
        CType(f, frmConfig_splc).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub
    Protected Friend Sub actXt_Help_Flow(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This is the only handler that replaces the tab at index 0 instead of adding a new one,
        ' so the chosen help form takes over the main screen. For App_Com the stored setting is
        ' never read and frmHelp_Mid is always used.
        Dim f As Form
        If sBiz.AppType = EnumAppType.App_Com Then
            f = New frmHelp_Mid(sBiz, Me, tcMainForm)
            sBiz.bizMainFormReplaceChildForm(tcMainForm, 0, f) '替换主界面
        Else
            ' The global setting comes back as text and is compared with the exact string "True".
            ' Under VB's default binary comparison this is case-sensitive, so "true" or any other
            ' value falls through to frmHelp_Mid.
            If (sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("rbtFlowHigh.Checked", libSpxx.clsTCsb.EffectRange.[Global])) = "True" Then
                ' Help forms get sBiz, this instance and the tab control through their
                ' constructors instead of the sBiz property.
                f = New frmHelp_High_Vip(sBiz, Me, tcMainForm)
                sBiz.bizMainFormReplaceChildForm(tcMainForm, 0, f) '替换主界面
            Else
                ' Same form as the App_Com branch; the two paths differ only in how the choice was
                ' reached.
                f = New frmHelp_Mid(sBiz, Me, tcMainForm)
                sBiz.bizMainFormReplaceChildForm(tcMainForm, 0, f) '替换主界面
            End If
        End If

    End Sub
    Protected Friend Sub actXt_DB_InitDb(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Opened as an added tab like the other database actions, not as a replacement of the main
        ' screen.
        Dim f As Form = New frmDbInit
        CType(f, frmDbInit).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actSp_Spxx_Pos(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmSP_POS
        CType(f, frmSP_POS).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actSp_Spxx_PosTh(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmSP_POS_TH
        CType(f, frmSP_POS_TH).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actSp_Jhxx_Jh(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmSP_JHXX_V2
        CType(f, frmSP_JHXX_V2).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actCx_Spxx_Spxs(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmCX_SPXS
        CType(f, frmCX_SPXS).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actCx_Kcxx_Kccx(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmCX_KCXX
        CType(f, frmCX_KCXX).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actSp_Spxx_Add(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmSP_SPXX
        CType(f, frmSP_SPXX).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actSp_Spxx_bdjg(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmSP_BDJG
        CType(f, frmSP_BDJG).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub
    ''' <summary>
    ''' The handler name and the form type do not match here. When tracing which action opens a
    ''' screen, search by form type rather than by handler name.
    ''' </summary>
    Protected Friend Sub actSp_Kcxx_Bsby(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmSP_KCSY
        CType(f, frmSP_KCSY).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actSp_Pdxx_Mobile(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmSP_MOBILE
        CType(f, frmSP_MOBILE).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actSp_Pdxx_Pd(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmSP_PDXX
        CType(f, frmSP_PDXX).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub
    Protected Friend Sub actSp_Jhxx_th_v2(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmSP_JHXX_TH_V2
        CType(f, frmSP_JHXX_TH_V2).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub
    Protected Friend Sub actSp_Spxs(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmSP_SPXS
        CType(f, frmSP_SPXS).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub
    Protected Friend Sub actSp_Spxx_Spxz(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmSP_SPXZ_V2
        CType(f, frmSP_SPXZ_V2).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub
    Protected Friend Sub actHy_Hyxx(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmHY_HYXX
        CType(f, frmHY_HYXX).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub
    Protected Friend Sub actHy_Jfdh(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmHY_JFDH
        CType(f, frmHY_JFDH).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actTj_Xsxx_Day(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Report screens sit in the rptSpxx namespace and must be qualified in both the New and
        ' the CType. They keep the same assign-then-add order.
        Dim f As Form = New rptSpxx.frmTJ_XSXX_DAY
        CType(f, rptSpxx.frmTJ_XSXX_DAY).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actTj_Xslr_Day(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New rptSpxx.frmTJ_XSLR_DAY
        CType(f, rptSpxx.frmTJ_XSLR_DAY).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actTj_Kcxx_Day(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New rptSpxx.frmTJ_KCXX_DAY
        CType(f, rptSpxx.frmTJ_KCXX_DAY).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actTj_Xsxx_Top(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New rptSpxx.frmTJ_XSXX_TOP
        CType(f, rptSpxx.frmTJ_XSXX_TOP).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actCx_Kcxx_Kcyj(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The handler name and the form type differ, as in several other handlers, so search by
        ' form type when tracing this screen.
        Dim f As Form = New frmYJ_KCSL
        CType(f, frmYJ_KCSL).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actCx_Jhxx_Jhdcx(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmCX_JHD
        CType(f, frmCX_JHD).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub
    Protected Friend Sub actCx_Jhxx_Jhcx(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmCX_JHXX
        CType(f, frmCX_JHXX).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub
    Protected Friend Sub actDMail_Send(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmDMail_Spxx
        CType(f, frmDMail_Spxx).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actDMail_Get(ByVal sender As Object, ByVal e As System.EventArgs)
        ' frmDMail_Get is set up through init, which takes the business object and a DMail type,
        ' instead of through the sBiz property. init runs before the form is handed over, just as
        ' the property assignment does elsewhere.
        Dim f As Form = New frmDMail_Get
        CType(f, frmDMail_Get).init(sBiz, clsTVVReg.DMailType.T_DM_Spxx)
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub
    Protected Friend Sub actDMail_Get_Sale(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmDMail_Get
        ' The same form type as actDMail_Get, differing only in the DMailType passed to init. That
        ' argument alone decides which kind of mail the form is opened for.
        CType(f, frmDMail_Get).init(sBiz, clsTVVReg.DMailType.T_DM_SpXs)
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actVV_User_Qry(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The handler's name does not suggest this form type, so rely on the form type when
        ' checking what this action shows.
        Dim f As Form = New frmMyHelp
        CType(f, frmMyHelp).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actVV_User_PwdChg(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Follows the standard shape; the password-change form receives the same shared business
        ' object as every other screen.
        Dim f As Form = New frmPassChg
        CType(f, frmPassChg).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub


    Protected Friend Sub actVV_User_Right(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmSM_User
        CType(f, frmSM_User).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub


    Protected Friend Sub actVV_User_CoInfo(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmWH_CoInfo
        CType(f, frmWH_CoInfo).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actVV_User_MyInfo(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmMyInfo
        CType(f, frmMyInfo).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

    Protected Friend Sub actVV_User_SendSms(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = New frmVVSms
        CType(f, frmVVSms).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub
    Protected Friend Sub actReg_Soft_Reg(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Adding a new action means repeating this three-step shape with the new form type in both
        ' the New and the CType. Assign sBiz before bizMainFormAddChildForm so the form is
        ' complete when it is handed over.
        Dim f As Form = New frmPayInput
        CType(f, frmPayInput).sBiz = sBiz
        sBiz.bizMainFormAddChildForm(tcMainForm, f)
    End Sub

End Class
