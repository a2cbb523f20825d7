' Event handlers for this partial user control keep its check boxes and text boxes in step with
' settings held in ControlContext, with flags stored as the strings "Yes" and "No". Check-box
' handlers write their flag back and enable or gray out the controls that depend on it. Text-box
' KeyPress and LostFocus handlers pass the box, a resolved setting and a unit string to Utils
' helpers. While init is True, the ChkInStagP and chkKv handlers first copy the stored flag into
' the box, so loading shows the saved state before the normal write-back. The point-count box also
' rebuilds the user tab after each key and each loss of focus.
Partial Public Class TvalveConf
    Inherits DynamicsShared.UserControlBase

#Disable Warning Supportability

    Private Sub chkInStagP_Click() Handles ChkInStagP.CheckedChanged

        ' If setting Checked here changes it, CheckedChanged re-enters this handler, which then
        ' finds the box already matching and leaves it alone.
        If init = True Then
            If ControlContext.InletStagPressure.Value = "Yes" Then
                ChkInStagP.Checked = True
            Else
                ChkInStagP.Checked = False
            End If
        End If

        ' The write-back also runs during init, so the stored flag is normalized: a stored "yes"
        ' in lower case leaves the box unchecked and becomes "No".
        If ChkInStagP.Checked = True Then
            ControlContext.InletStagPressure.Value = "Yes"
            ' The flag passed to GrayOut follows the check box state.
            Utils.GrayOut(cbostagcalc, True)
        Else
            ControlContext.InletStagPressure.Value = "No"
            Utils.GrayOut(cbostagcalc, False)
        End If

    End Sub
    Private Sub chkKv_Click() Handles chkKv.CheckedChanged

        If init = True Then
            If ControlContext.ViscCorr.Value = "Yes" Then
                chkKv.Checked = True
            Else
                chkKv.Checked = False
            End If
        End If

        If chkKv.Checked = True Then
            ControlContext.ViscCorr.Value = "Yes"
        Else
            ControlContext.ViscCorr.Value = "No"
        End If

        ' Both viscosity frames follow the check box, and every dependent control below derives
        ' its state from frmviscosity.Enabled.
        frmviscosity.Enabled = chkKv.Checked
        frmVapVisc.Enabled = frmviscosity.Enabled

        ' With chkKv checked and phases set to "Liquid-Only", the liquid box is enabled and the
        ' vapor box at the next check is disabled.
        chkLiqVisc.Enabled = frmviscosity.Enabled And cbovalidphases.Text <> "Vapor-Only"
        ' The sub-boxes are reloaded from the stored flags even when disabled; a change raises
        ' their own handlers, which enable the text boxes on Checked alone.
        If ControlContext.propuser_Liqvisc.Value = "Yes" Then
            chkLiqVisc.Checked = True
        Else
            chkLiqVisc.Checked = False
        End If
        chkVapVisc.Enabled = frmviscosity.Enabled And cbovalidphases.Text <> "Liquid-Only"
        If ControlContext.propuser_Vapvisc.Value = "Yes" Then
            chkVapVisc.Checked = True
        Else
            chkVapVisc.Checked = False
        End If

        ' This must follow the reloads above so it overrides those handlers: with the frame
        ' disabled and propuser_Liqvisc "Yes", chkLiqVisc is checked and enables txtVisA, and this
        ' line disables it again.
        txtVisA.Enabled = frmviscosity.Enabled And chkLiqVisc.Checked
        txtVisB.Enabled = txtVisA.Enabled
        lblA.Enabled = txtVisA.Enabled
        lblB.Enabled = txtVisA.Enabled

        txtVapVisc.Enabled = frmviscosity.Enabled And chkVapVisc.Checked
        lblVapVisc.Enabled = txtVapVisc.Enabled

    End Sub

    Private Sub chkliqVisc_Click() Handles chkLiqVisc.CheckedChanged

        ' This handler does not consult frmviscosity, so when raised by the user it enables the
        ' coefficient boxes on the check state alone.
        If chkLiqVisc.Checked = True Then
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
    Private Sub chkVapVisc_Click() Handles chkVapVisc.CheckedChanged

        If chkVapVisc.Checked = True Then
            ControlContext.propuser_Vapvisc.Value = "Yes"
            txtVapVisc.Enabled = True
            lblVapVisc.Enabled = True
        Else
            ControlContext.propuser_Vapvisc.Value = "No"
            txtVapVisc.Enabled = False
            lblVapVisc.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Validates and stores the integer in Val.npts, then rebuilds the user tab so it reflects the
    ''' new count.
    ''' </summary>
    Private Sub txtNumPoints_LostFocus(sender As Object, e As EventArgs) Handles txtNumPoints.LostFocus
        Utils.Intbox_CheckandSet(txtNumPoints, ControlContext.Resolve("Val.npts"))
        init_usertab()
    End Sub
    Private Sub txtNumPoints_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumPoints.KeyPress
        ' init_usertab runs on each key press, whatever Intbox_key does with the key.
        Utils.Intbox_key(txtNumPoints, ControlContext.Resolve("Val.npts"), e)
        init_usertab()
    End Sub

    Private Sub txtVisA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtVisA.KeyPress
        ' The viscosity boxes pass the literal unit string "CurrentUnits", whereas the diameter
        ' boxes pass the text of their unit combo.
        Utils.Numbox_key(txtVisA, ControlContext.Resolve("viscA"), e, "CurrentUnits")
    End Sub

    Private Sub txtVisA_LostFocus(sender As Object, e As EventArgs) Handles txtVisA.LostFocus
        Utils.Numbox_CheckandSet(txtVisA, ControlContext.Resolve("viscA"), "CurrentUnits")
    End Sub

    Private Sub txtVisB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtVisB.KeyPress
        Utils.Numbox_key(txtVisB, ControlContext.Resolve("viscB"), e, "CurrentUnits")
    End Sub

    Private Sub txtVisB_LostFocus(sender As Object, e As EventArgs) Handles txtVisB.LostFocus
        Utils.Numbox_CheckandSet(txtVisB, ControlContext.Resolve("viscB"), "CurrentUnits")
    End Sub

    Private Sub txtVapVisc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtVapVisc.KeyPress
        Utils.Numbox_key(txtVapVisc, ControlContext.Resolve("vapvisc"), e, "CurrentUnits")
    End Sub

    Private Sub txtVapVisc_LostFocus(sender As Object, e As EventArgs) Handles txtVapVisc.LostFocus
        Utils.Numbox_CheckandSet(txtVapVisc, ControlContext.Resolve("vapvisc"), "CurrentUnits")
    End Sub

    Private Sub TxtFileName_Change() Handles txtFileName.TextChanged
        ' The text is stored on every change without validation.
        ControlContext.FileName.Value = txtFileName.Text
    End Sub

    Private Sub TxtCharTitle_Change() Handles txtCharTitle.TextChanged
        ControlContext.CharTitle.Value = txtCharTitle.Text
    End Sub

    Private Sub txtalpha1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtalpha1.KeyPress
        ' txtalpha1 edits CD when single_phase is set and alpha_l otherwise; the KeyPress and
        ' LostFocus handlers must branch the same way so the box reads and writes one setting.
        If single_phase Then
            Utils.Numbox_key(txtalpha1, ControlContext.Resolve("CD"), e, "CurrentUnits")
        Else
            Utils.Numbox_key(txtalpha1, ControlContext.Resolve("alpha_l"), e, "CurrentUnits")
        End If
    End Sub

    Private Sub txtalpha1_LostFocus(sender As Object, e As EventArgs) Handles txtalpha1.LostFocus
        If single_phase Then
            Utils.Numbox_CheckandSet(txtalpha1, ControlContext.Resolve("CD"), "CurrentUnits")
        Else
            Utils.Numbox_CheckandSet(txtalpha1, ControlContext.Resolve("alpha_l"), "CurrentUnits")
        End If
    End Sub

    Private Sub txtalpha2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtalpha2.KeyPress
        Utils.Numbox_key(txtalpha2, ControlContext.Resolve("alpha_v"), e, "CurrentUnits")
    End Sub

    Private Sub txtalpha2_LostFocus(sender As Object, e As EventArgs) Handles txtalpha2.LostFocus
        Utils.Numbox_CheckandSet(txtalpha2, ControlContext.Resolve("alpha_v"), "CurrentUnits")
    End Sub

    Private Sub txtdiam_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdiam.KeyPress
        ' The unit is read from cbodiamuom at the moment of the event, so the typed value is taken
        ' in whatever unit that combo shows then.
        Utils.Numbox_key(txtdiam, ControlContext.Resolve("d0"), e, cbodiamuom.Text)
    End Sub

    Private Sub txtdiam_LostFocus(sender As Object, e As EventArgs) Handles txtdiam.LostFocus
        Utils.Numbox_CheckandSet(txtdiam, ControlContext.Resolve("d0"), cbodiamuom.Text)
    End Sub

    Private Sub txtdiamin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdiamin.KeyPress
        Utils.Numbox_key(txtdiamin, ControlContext.Resolve("di"), e, cbodiaminuom.Text)
    End Sub

    Private Sub txtdiamin_LostFocus(sender As Object, e As EventArgs) Handles txtdiamin.LostFocus
        Utils.Numbox_CheckandSet(txtdiamin, ControlContext.Resolve("di"), cbodiaminuom.Text)
    End Sub

    Private Sub txtdiamout_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdiamout.KeyPress
        Utils.Numbox_key(txtdiamout, ControlContext.Resolve("d_o"), e, cbodiamoutuom.Text)
    End Sub

    Private Sub txtdiamout_LostFocus(sender As Object, e As EventArgs) Handles txtdiamout.LostFocus
        Utils.Numbox_CheckandSet(txtdiamout, ControlContext.Resolve("d_o"), cbodiamoutuom.Text)
    End Sub

    Private Sub txtkv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtkv.KeyPress
        Utils.Numbox_key(txtkv, ControlContext.Resolve("Kv"), e, "CurrentUnits")
    End Sub

#Enable Warning Supportability

End Class
