' Backs the orifice configuration screen, keeping its controls and the block's stored settings in
' step. Check boxes write "Yes" or "No" into ControlContext settings and enable the viscosity
' inputs that depend on them. Number boxes pass each keystroke and each loss of focus to Utils
' together with the parameter they are bound to. UserControl_Show builds Utils and then calls
' Init_Form, which fills the combos before Update_values loads every value. The shared init flag
' is True only during that load, so check box events raised while loading copy the stored value
' into the box rather than overwriting it.
Partial Public Class OrificeConf
    Inherits DynamicsShared.UserControlBase


#Region " Check Box Events "
    ''' <summary>
    ''' While init is set, the box is first forced to match the stored value, so the write below
    ''' stores that same value back. A programmatic change re-raises this event, and the second pass
    ''' finds the box already correct, so it stops there.
    ''' </summary>
    Private Sub chkInStagP_Click() Handles ChkInStagP.CheckStateChanged
        If init Then
            If ControlContext.InletStagPressure.Value = "Yes" Then ChkInStagP.Checked = True Else ChkInStagP.Checked = False
        End If

        If ChkInStagP.Checked Then
            ControlContext.InletStagPressure.Value = "Yes"
            ' The stagnation combo's GrayOut argument follows the box: True when checked, False
            ' when not.
            Utils.GrayOut(cbostagcalc, True)
        Else
            ControlContext.InletStagPressure.Value = "No"
            Utils.GrayOut(cbostagcalc, False)
        End If

    End Sub
    ''' <summary>
    ''' Stores the correlation flag, then re-derives the enabled state of the whole viscosity group
    ''' from it and from the valid-phase text. The liquid box is usable only when the phase is not
    ''' "Vapor-Only", and the vapor box only when it is not "Liquid-Only".
    ''' </summary>
    Private Sub chkKv_Click() Handles chkKv.CheckStateChanged
        If init Then
            If ControlContext.ViscCorr.Value = "Yes" Then chkKv.Checked = True Else chkKv.Checked = False
        End If
        If chkKv.Checked Then ControlContext.ViscCorr.Value = "Yes" Else ControlContext.ViscCorr.Value = "No"
        frmviscosity.Enabled = chkKv.Checked
        frmVapVisc.Enabled = frmviscosity.Enabled
        chkLiqVisc.Enabled = (frmviscosity.Enabled) And (cbovalidphases.Text <> "Vapor-Only")
        ' Re-checking the sub-boxes can raise their own handlers, which enable the text boxes
        ' without looking at the correlation. For example, with the correlation off and
        ' propuser_Liqvisc "Yes", chkLiqVisc_Click enables txtVisA, and the line below disables it
        ' again.
        If ControlContext.propuser_Liqvisc.Value = "Yes" Then chkLiqVisc.Checked = True Else chkLiqVisc.Checked = False
        chkVapVisc.Enabled = (frmviscosity.Enabled) And (cbovalidphases.Text <> "Liquid-Only")
        If ControlContext.propuser_Vapvisc.Value = "Yes" Then chkVapVisc.Checked = True Else chkVapVisc.Checked = False
        ' These lines must run after the sub-box updates above so that they have the last word on
        ' the enabled state.
        txtVisA.Enabled = (frmviscosity.Enabled) And (chkLiqVisc.Checked)
        txtVisB.Enabled = txtVisA.Enabled
        lblA.Enabled = txtVisA.Enabled
        lblB.Enabled = txtVisA.Enabled
        txtVapVisc.Enabled = (frmviscosity.Enabled) And (chkVapVisc.Checked)
        lblVapVisc.Enabled = txtVapVisc.Enabled
    End Sub
    ''' <summary>
    ''' There is no init guard here, so the box state is always written to propuser_Liqvisc. The
    ''' frame state is ignored, and chkKv_Click corrects it afterwards.
    ''' </summary>
    Private Sub chkliqVisc_Click() Handles chkLiqVisc.CheckStateChanged
        If chkLiqVisc.Checked Then
            ControlContext.propuser_Liqvisc.Value = "Yes"
            txtVisA.Enabled = True
            txtVisB.Enabled = True
            lblA.Enabled = True
            lblB.Enabled = True
        Else
            ControlContext.propuser_Liqvisc.Value = "No"
            txtVisA.Enabled = False
            txtVisB.Enabled = False
            lblA.Enabled = False
            lblB.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the liquid box: stores the flag and toggles the vapor viscosity entry and
    ''' its label.
    ''' </summary>
    Private Sub chkVapVisc_Click() Handles chkVapVisc.CheckStateChanged
        If chkVapVisc.Checked Then
            ControlContext.propuser_Vapvisc.Value = "Yes"
            txtVapVisc.Enabled = True
            lblVapVisc.Enabled = True
        Else
            ControlContext.propuser_Vapvisc.Value = "No"
            txtVapVisc.Enabled = False
            lblVapVisc.Enabled = False
        End If
    End Sub
#End Region

#Region " Label Events "
    ''' <summary>
    ''' Clicking the status label reloads every control from the block's current values.
    ''' </summary>
    Private Sub lblrunstat_Click() Handles lblrunstat.Click
        Update_values()

    End Sub
#End Region

#Region " NumerBox Events "

    ''' <summary>
    ''' Each number box uses this pair: KeyPress hands every keystroke to Numbox_key with the bound
    ''' parameter, and LostFocus calls Numbox_CheckandSet to check and commit the text.
    ''' </summary>
    Private Sub txtVisA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVisA.KeyPress
        Utils.Numbox_key(txtVisA, ControlContext.Resolve("viscA"), e, "CurrentUnits")
    End Sub

    Private Sub txtVisA_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVisA.LostFocus
        Utils.Numbox_CheckandSet(txtVisA, ControlContext.Resolve("viscA"), "CurrentUnits")
    End Sub
    Private Sub txtVisB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVisB.KeyPress
        Utils.Numbox_key(txtVisB, ControlContext.Resolve("viscB"), e, "CurrentUnits")
    End Sub
    Private Sub txtVisB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVisB.LostFocus
        Utils.Numbox_CheckandSet(txtVisB, ControlContext.Resolve("viscB"), "CurrentUnits")
    End Sub
    Private Sub txtVapVisc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVapVisc.KeyPress
        Utils.Numbox_key(txtVapVisc, ControlContext.Resolve("vapvisc"), e, "CurrentUnits")
    End Sub
    Private Sub txtVapVisc_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVapVisc.LostFocus
        Utils.Numbox_CheckandSet(txtVapVisc, ControlContext.Resolve("vapvisc"), "CurrentUnits")
    End Sub
    ''' <summary>
    ''' The single_phase flag chooses the binding: CD when it is set, alpha_l otherwise. The
    ''' LostFocus handler branches the same way, so typing and committing reach the same parameter.
    ''' </summary>
    Private Sub txtalpha1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtalpha1.KeyPress
        If single_phase Then
            Utils.Numbox_key(txtalpha1, ControlContext.Resolve("CD"), e, "CurrentUnits")
        Else
            Utils.Numbox_key(txtalpha1, ControlContext.Resolve("alpha_l"), e, "CurrentUnits")
        End If

    End Sub
    Private Sub txtalpha1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtalpha1.LostFocus
        If single_phase Then
            Utils.Numbox_CheckandSet(txtalpha1, ControlContext.Resolve("CD"), "CurrentUnits")
        Else
            Utils.Numbox_CheckandSet(txtalpha1, ControlContext.Resolve("alpha_l"), "CurrentUnits")
        End If
    End Sub
    Private Sub txtalpha2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtalpha2.KeyPress
        Utils.Numbox_key(txtalpha2, ControlContext.Resolve("alpha_v"), e, "CurrentUnits")
    End Sub
    Private Sub txtalpha2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtalpha2.LostFocus
        Utils.Numbox_CheckandSet(txtalpha2, ControlContext.Resolve("alpha_v"), "CurrentUnits")
    End Sub
    Private Sub txtdiam_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdiam.KeyPress
        Utils.Numbox_key(txtdiam, ControlContext.Resolve("d0"), e, "CurrentUnits")
    End Sub
    Private Sub txtdiam_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdiam.LostFocus
        Utils.Numbox_CheckandSet(txtdiam, ControlContext.Resolve("d0"), "CurrentUnits")
    End Sub
    Private Sub txtkv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkv.KeyPress
        Utils.Numbox_key(txtkv, ControlContext.Resolve("kv"), e, "CurrentUnits")
    End Sub
    Private Sub txtkv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtkv.LostFocus
        Utils.Numbox_CheckandSet(txtkv, ControlContext.Resolve("Kv"), "CurrentUnits")
    End Sub
    Private Sub txtdorf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdorf.KeyPress
        Utils.Numbox_key(txtdorf, ControlContext.Resolve("diam_orf"), e, "CurrentUnits")
    End Sub
    Private Sub txtdorf_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdorf.LostFocus
        Utils.Numbox_CheckandSet(txtdorf, ControlContext.Resolve("diam_orf"), "CurrentUnits")
    End Sub
#End Region

#Region " Form Level Events "

    ''' <summary>
    ''' Double-clicking the frame reruns the full load: combos are refilled and all values are
    ''' reread.
    ''' </summary>
    Private Sub FrmMain_DblClick() Handles FrmMain.DoubleClick
        Me.Init_Form()
    End Sub
#End Region

#Region " My Subs"

    ''' <summary>
    ''' Returns early when there is no context or its path is empty. Otherwise it creates Utils,
    ''' which every other handler here uses, so Utils must exist before they run.
    ''' </summary>
    Protected Overrides Sub UserControl_Show()


        If ControlContext Is Nothing Then
            Return
        End If

        If ControlContext.GetPath = "" Then
            Return
        End If

        Utils = New DynamicsShared.VBUtils_class
        Utils.ControlContext = ControlContext


        ' blSized lets the window caption be set only once per control instance, even if Show runs
        ' again.
        If blSized = False Then
            DynamicsShared.VBConstants.SetWindowText(Utils.GetOCXWhWnd(CInt(Me.Handle)), "Orifice Configure : " + ControlContext.name)
            blSized = True
        End If

        Utils.MyTab = tabOrifice
        Utils.MyTab.SelectedIndex = 0
        Utils.IsTabbed = True
        Utils.Editing = False
        ' This format gives at least one and at most seven decimals: 2 shows as "2.0", and
        ' 0.123456789 shows as "0.1234568".
        Utils.numform = "#0.0######"

        ' Runs last, because Init_Form depends on the Utils settings made above.
        Me.Init_Form()

    End Sub

    Private Sub Init_Form()

        ' Set before any combo or box is filled, so the check box handlers raised by loading read
        ' the stored value instead of storing the box state.
        init = True


        Utils.compset = ControlContext.ComponentList.Components

        Utils.InitCbo(cbocomponentlist, ControlContext.ComponentList)
        Utils.InitCbo(cbovalidphases, ControlContext.ValidPhases)
        Utils.InitCbo(cboFlash, ControlContext.flash_calc)
        Utils.InitCbo(cbostagcalc, ControlContext.stagcalc)
        ' The unit combos must be filled before Update_values, which reads their text to choose
        ' the unit for each diameter.
        Utils.InitCboUOM(cbodiamuom, ControlContext.d0)
        Utils.InitCboUOM(cbodorfuom, ControlContext.diam_orf)
        Me.Update_values()
        init = False
    End Sub

    ''' <summary>
    ''' Fills every control from the block, each diameter in the unit its combo shows, so the unit
    ''' combos must be filled first.
    ''' </summary>
    Private Sub Update_values()
        ' Setting Checked can raise chkKv_Click; the value is taken from the stored flag, so the
        ' write-back leaves the flag unchanged.
        chkKv.Checked = (ControlContext.ViscCorr.Value = "Yes")
        cbocomponentlist.Text = ControlContext.ComponentList.Value
        cbovalidphases.Text = ControlContext.ValidPhases.Value
        ' Run for the stored phase even when setting the text raised no event.
        cbovalidphases_Click()
        txtkv.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.Kv.Value, Utils.numform)
        txtdiam.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.d0.Value(cbodiamuom.Text), Utils.numform)
        txtdorf.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.diam_orf.Value(cbodorfuom.Text), Utils.numform)
        ' The viscosity texts are copied as stored, without the numform formatting used for the
        ' other numbers.
        txtVisA.Text = ControlContext.viscA.Value
        txtVisB.Text = ControlContext.viscB.Value
        txtVapVisc.Text = ControlContext.vapvisc.Value
    End Sub

#End Region
End Class
