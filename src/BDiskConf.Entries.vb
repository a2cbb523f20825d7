' Event handlers for a partial user control that keep the viscosity-correction and inlet
' stagnation-pressure checkboxes in step with "Yes"/"No" strings held in ControlContext, and route
' numeric text boxes through Utils. Each numeric box pairs a KeyPress handler, which hands the
' keystroke to Utils.Numbox_key, with a LostFocus handler that calls Utils.Numbox_CheckandSet on
' the same ControlContext entry. Units come either from the entry's CurrentUnits or from the text
' of a companion units combo box. The shared init flag makes the checkbox handlers copy stored
' values into the checkboxes before storing them back, and single_phase decides which entry
' txtalpha1 edits.
Option Explicit On
Partial Public Class BDiskConf
    Inherits DynamicsShared.UserControlBase

    Private Sub FrmMain_DblClick() Handles FrmMain.DoubleClick
        Init_Form()
    End Sub


    ''' <summary>
    ''' Assigning Checked inside the init block raises CheckedChanged again only when the value
    ''' actually changes, so this handler can re-enter once and then stores the same value.
    ''' </summary>
    Private Sub chkInStagP_Click() Handles ChkInStagP.CheckedChanged
        ' While init is set the stored value wins over the checkbox; then the checkbox is stored.
        If (init) Then

            ' The match is exact and case-sensitive, so any stored value other than "Yes", such as
            ' "yes", leaves the box unchecked and is rewritten as "No" below.
            If ControlContext.InletStagPressure.Value.Equals("Yes") Then
                ChkInStagP.Checked = True
            Else
                ChkInStagP.Checked = False
            End If
        End If
        If ChkInStagP.Checked Then
            ControlContext.InletStagPressure.Value = "Yes"
            ' The second argument to Utils.GrayOut follows the checkbox state, so cbostagcalc's
            ' state is recomputed on every change.
            Utils.GrayOut(cbostagcalc, True)
        Else
            ControlContext.InletStagPressure.Value = "No"
            Utils.GrayOut(cbostagcalc, False)

        End If

    End Sub


    ''' <summary>
    ''' Uses the same init pattern as chkInStagP_Click for ViscCorr, then recomputes how the whole
    ''' viscosity area is enabled from chkKv.
    ''' </summary>
    Private Sub chkKv_Click() Handles chkKv.CheckedChanged
        If init Then

            If ControlContext.ViscCorr.Value.Equals("Yes") Then
                chkKv.Checked = True
            Else
                chkKv.Checked = False
            End If
        End If
        If chkKv.Checked Then
            ControlContext.ViscCorr.Value = "Yes"
        Else
            ControlContext.ViscCorr.Value = "No"
        End If

        frmviscosity.Enabled = chkKv.Checked
        frmVapVisc.Enabled = frmviscosity.Enabled


        ' Example: with chkKv checked and "Vapor-Only" selected, Not True gives False and the
        ' empty-text test is False, so the liquid box is disabled; with empty text it is enabled.
        chkLiqVisc.Enabled = (frmviscosity.Enabled And ((Not (cbovalidphases.Text.Equals("Vapor-Only")) Or cbovalidphases.Text.Equals(""))))
        ' The sub-checkboxes are reloaded from stored values on every chkKv change, whether or not
        ' init is set; a change here can raise chkliqVisc_Click.
        If ControlContext.propuser_Liqvisc.Value.Equals("Yes") Then
            chkLiqVisc.Checked = True
        Else
            chkLiqVisc.Checked = False
        End If
        chkVapVisc.Enabled = (frmviscosity.Enabled And ((Not (cbovalidphases.Text.Equals("Liquid-Only")) Or cbovalidphases.Text.Equals(""))))
        If ControlContext.propuser_Vapvisc.Value.Equals("Yes") Then
            chkVapVisc.Checked = True
        Else
            chkVapVisc.Checked = False
        End If
        ' These assignments run after any handler raised by the sub-checkbox assignments above, so
        ' they have the final say. Example: chkKv unchecked with chkLiqVisc checked leaves txtVisA
        ' disabled, even though chkliqVisc_Click enabled it.
        txtVisA.Enabled = (frmviscosity.Enabled And chkLiqVisc.Checked)
        txtVisB.Enabled = txtVisA.Enabled
        lblA.Enabled = txtVisA.Enabled
        lblB.Enabled = txtVisA.Enabled
        txtVapVisc.Enabled = (frmviscosity.Enabled And chkVapVisc.Checked)
        lblVapVisc.Enabled = txtVapVisc.Enabled

    End Sub

    ''' <summary>
    ''' Enables the coefficient boxes from this checkbox alone, without looking at frmviscosity or
    ''' init; chkKv_Click corrects the result when it is the caller.
    ''' </summary>
    Private Sub chkliqVisc_Click() Handles chkLiqVisc.CheckedChanged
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
    ''' Mirrors chkliqVisc_Click for the vapor viscosity box, storing propuser_Vapvisc and ignoring
    ''' frame state.
    ''' </summary>
    Private Sub chkVapVisc_Click() Handles chkVapVisc.CheckedChanged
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

    ''' <summary>
    ''' Clicking the run-status label refreshes values through Update_values.
    ''' </summary>
    Private Sub lblrunstat_Click() Handles lblrunstat.Click
        Update_values()

    End Sub

    Private Sub tabBDisk_DblClick() Handles tabBDisk.DoubleClick
    End Sub

    Private Sub txtVisA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVisA.KeyPress
        ' The event args are passed on so Numbox_key can act on the keystroke; units come from the
        ' entry's own CurrentUnits.
        Utils.Numbox_key(txtVisA, ControlContext.Resolve("viscA"), e, ControlContext.Resolve("viscA").CurrentUnits)

    End Sub

    Private Sub txtVisA_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVisA.LostFocus
        ' Validates and stores the text when focus leaves, resolving the same "viscA" entry the
        ' KeyPress handler used.
        Utils.Numbox_CheckandSet(txtVisA, ControlContext.Resolve("viscA"), ControlContext.Resolve("viscA").CurrentUnits)

    End Sub

    Private Sub txtVisB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVisB.KeyPress
        Utils.Numbox_key(txtVisB, ControlContext.Resolve("viscB"), e, ControlContext.Resolve("viscB").CurrentUnits)

    End Sub

    Private Sub txtVisB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVisB.LostFocus
        Utils.Numbox_CheckandSet(txtVisB, ControlContext.Resolve("viscB"), ControlContext.Resolve("viscB").CurrentUnits)

    End Sub
    Private Sub txtVapVisc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVapVisc.KeyPress
        Utils.Numbox_key(txtVapVisc, ControlContext.Resolve("vapvisc"), e, ControlContext.Resolve("vapvisc").CurrentUnits)

    End Sub

    Private Sub txtVapVisc_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVapVisc.LostFocus
        Utils.Numbox_CheckandSet(txtVapVisc, ControlContext.Resolve("vapvisc"), ControlContext.Resolve("vapvisc").CurrentUnits)

    End Sub


    Private Sub txtalpha1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtalpha1.KeyPress
        ' single_phase picks "CD" or "alpha_l"; the LostFocus handler repeats the same test, so if
        ' single_phase changes between typing and leaving, the text is stored into the other
        ' entry.
        If (single_phase) Then
            Utils.Numbox_key(txtalpha1, ControlContext.Resolve("CD"), e, ControlContext.Resolve("CD").CurrentUnits)
        Else
            Utils.Numbox_key(txtalpha1, ControlContext.Resolve("alpha_l"), e, ControlContext.Resolve("alpha_l").CurrentUnits)
        End If
    End Sub

    Private Sub txtalpha1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtalpha1.LostFocus
        If (single_phase) Then
            Utils.Numbox_CheckandSet(txtalpha1, ControlContext.Resolve("CD"), ControlContext.Resolve("CD").CurrentUnits)
        Else
            Utils.Numbox_CheckandSet(txtalpha1, ControlContext.Resolve("alpha_l"), ControlContext.Resolve("alpha_l").CurrentUnits)
        End If
    End Sub


    Private Sub txtalpha2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtalpha2.KeyPress
        ' txtalpha2 always edits "alpha_v", whatever single_phase is.
        Utils.Numbox_key(txtalpha2, ControlContext.Resolve("alpha_v"), e, ControlContext.Resolve("alpha_v").CurrentUnits)
    End Sub

    Private Sub txtalpha2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtalpha2.LostFocus
        Utils.Numbox_CheckandSet(txtalpha2, ControlContext.Resolve("alpha_v"), ControlContext.Resolve("alpha_v").CurrentUnits)
    End Sub


    Private Sub txtdeltap1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdeltap1.KeyPress
        ' Units come from the combo box text rather than CurrentUnits, so the number is read in
        ' whatever unit cbodeltap1uom shows at that moment.
        Utils.Numbox_key(txtdeltap1, ControlContext.Resolve("deltap1"), e, cbodeltap1uom.Text)
    End Sub

    Private Sub txtdeltap1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdeltap1.LostFocus
        Utils.Numbox_CheckandSet(txtdeltap1, ControlContext.Resolve("deltap1"), cbodeltap1uom.Text)
    End Sub

    Private Sub txtdeltap2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdeltaP2.KeyPress
        Utils.Numbox_key(txtdeltaP2, ControlContext.Resolve("deltap2"), e, cbodeltaP2uom.Text)

    End Sub

    Private Sub txtdeltap2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdeltaP2.LostFocus
        ' Uses cbodeltaP2uom's current text as the unit, the same as the KeyPress handler, so both
        ' calls agree on units.
        Utils.Numbox_CheckandSet(txtdeltaP2, ControlContext.Resolve("deltap2"), cbodeltaP2uom.Text)

    End Sub

    Private Sub txtdiam_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdiam.KeyPress
        ' The diameter entry "d0" takes its units from cbodiamuom, following the same combo-box
        ' pattern as the pressure drops.
        Utils.Numbox_key(txtdiam, ControlContext.Resolve("d0"), e, cbodiamuom.Text)

    End Sub

    Private Sub txtdiam_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdiam.LostFocus
        Utils.Numbox_CheckandSet(txtdiam, ControlContext.Resolve("d0"), cbodiamuom.Text)

    End Sub

    Private Sub txtdorf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdorf.KeyPress
        Utils.Numbox_key(txtdorf, ControlContext.Resolve("diam_orf"), e, cbodorfuom.Text)

    End Sub

    Private Sub txtdorf_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdorf.LostFocus
        ' The orifice diameter is validated in the unit shown by cbodorfuom when focus leaves.
        Utils.Numbox_CheckandSet(txtdorf, ControlContext.Resolve("diam_orf"), cbodorfuom.Text)

    End Sub

    Private Sub txtkv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkv.KeyPress
        ' "Kv" takes its units from the entry's CurrentUnits, so no combo box affects how the
        ' typed number is read.
        Utils.Numbox_key(txtkv, ControlContext.Resolve("Kv"), e, ControlContext.Resolve("Kv").CurrentUnits)

    End Sub

    Private Sub txtkv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtkv.LostFocus
        Utils.Numbox_CheckandSet(txtkv, ControlContext.Resolve("Kv"), ControlContext.Resolve("Kv").CurrentUnits)

    End Sub

End Class
