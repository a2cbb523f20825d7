' Event handlers for the PSVConf control's options: check boxes and combo boxes write "Yes"/"No"
' flags or their selected text into ControlContext properties and enable or show the fields that
' depend on them, while buttons swap between graph views and data-entry frames. Number boxes pass
' keystrokes and focus loss to the Utils numeric helpers, and each unit combo re-displays its
' value in the new units. The valid-phases handler drives the rest: it rebuilds the flow-method
' list, then calls the flow-method, stagnation-pressure and viscosity handlers in turn so that
' dependent fields follow. The shared flags init, dontdoit, warned, single_phase and usrtabchar
' carry state between these handlers.
Option Strict Off
Option Explicit On

Imports DynamicsShared

Partial Public Class PSVConf
	Inherits DynamicsShared.UserControlBase

    ''' <summary>
    ''' Stores the liquid-viscosity flag as the string "Yes" or "No" and enables the A and B
    ''' coefficient boxes only while it is checked; chkKv_Click afterwards narrows this by the frame
    ''' state.
    ''' </summary>
    Private Sub chkliqVisc_Click() Handles chkLiqVisc.CheckedChanged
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

    ''' <summary>
    ''' Same pattern as the liquid flag, for the single vapour viscosity box.
    ''' </summary>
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
    ''' Switches from the graph to the entry boxes; CmdHDiag_Click does the reverse.
    ''' </summary>
    Private Sub cmdHconf_Click() Handles cmdHconf.Click

        'show the diagram button
        CmdHDiag.Visible = True
        'make entry boxes visible
        Frmvset.Visible = True

        'hide data entry button
        cmdHconf.Visible = False
        'hide graph
        pctGraph.Visible = False
        'hide label
        FrmDblClicklbl.Visible = False

    End Sub

    Private Sub CmdHDiag_Click() Handles CmdHDiag.Click
        'show the data entry button 
        cmdHconf.Visible = True

        'show graph
        pctGraph.Visible = True

        'show label
        FrmDblClicklbl.Visible = True

        'Hide Diag button
        CmdHDiag.Visible = False
        'make the entry boxes not visible
        Frmvset.Visible = False
        ' Redrawn on return so the graph reflects whatever was typed in Frmvset.
        Graph_update()
    End Sub

    
    ''' <summary>
    ''' Also called by CmdUDiag_Click when the table fails validation, to send the user back to the
    ''' grid.
    ''' </summary>
    Private Sub cmdUConf_Click() Handles cmdUConf.Click
        'hide the data entry button 
        cmdUConf.Visible = False
        'hide graph
        pctGraphChar.Visible = False

        'Show Edit grid and add row button
        Frame3.Visible = True

    End Sub

    Private Sub CmdUDiag_Click() Handles cmdUDiag.Click

        Dim i As Short
        Dim OK As Boolean

        ' dontdoit is raised around each message box, and while it is True a second entry skips
        ' validation and goes straight to the graph.
        If dontdoit = False Then
            OK = True
            ' grid to check in ultragrid
            With UltraGrid_Grdusrtab
                ' With fewer than two rows nothing is checked and OK stays True.
                If (.Rows.Count >= 2) Then
                    ' Rows from index 1 to the last must not decrease in either column 1 or column
                    ' 2; for example column 1 values 0, 50, 40 fail because 50 > 40.
                    For i = 1 To (.Rows.Count - 2)
                        If (Val(.Rows.Item(i).Cells.Item(1).Value) > Val(.Rows.Item(i + 1).Cells.Item(1).Value)) Or (Val(.Rows.Item(i).Cells.Item(2).Value) > Val(.Rows.Item(i + 1).Cells.Item(2).Value)) Then
                            OK = False
                        End If
                    Next

                    ' The end-point check only warns and does not stop the graph from showing;
                    ' warned is not cleared here, so the message appears once.
                    If (Not warned And _
                         ((Val(.Rows.Item(1).Cells.Item(1).Value) <> 0) Or (Val(.Rows.Item(1).Cells.Item(2).Value) <> 0) Or (Val(.Rows.Item(.Rows.Count - 1).Cells.Item(1).Value) <> 100) Or (Val(.Rows.Item(.Rows.Count - 1).Cells.Item(2).Value) <> 100))) Then
                        dontdoit = True
                        VBUtils_class.ADMsgBox("Warning, should start with 0,0 and end with 100,100", MsgBoxStyle.Exclamation)
                        warned = True
                        dontdoit = False
                    End If
                End If
            End With


            ' On invalid data the grid is reopened and the method exits before the graph is shown.
            If OK = False Then
                dontdoit = True

                Call VBUtils_class.ADMsgBox("Values are not valid, please correct them", MsgBoxStyle.Exclamation)
                dontdoit = False
                cmdUConf_Click()
                Exit Sub
            End If
        End If

        'show data entry button
        cmdUConf.Visible = True
        'show graph
        pctGraphChar.Visible = True

        Frame3.Visible = False
        'update graph
        GraphChar_update()
    End Sub

    ''' <summary>
    ''' Clicking the status label reruns Update_values, the same routine cmdinitial_Click passes to
    ''' InitializeBlock.
    ''' </summary>
    Private Sub lblrunstat_Click() Handles lblrunstat.Click
        Update_values()
    End Sub

    Private Sub txtVisA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVisA.KeyPress
        ' Each key is passed with the model variable resolved by name and the "CurrentUnits" tag;
        ' LostFocus then hands the text to Numbox_CheckandSet for the same variable.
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
        ' Any error raised by Numbox_key is shown as a message with its description and number
        ' instead of propagating.
        On Error GoTo GetOut
        Utils.Numbox_key(txtVapVisc, ControlContext.Resolve("vapvisc"), e, "CurrentUnits")

        Exit Sub
GetOut:
        VBUtils_class.ADMsgBox(Err.Description & vbCrLf & "Number: " & Err.Number)
    End Sub

    Private Sub txtVapVisc_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVapVisc.LostFocus
        Utils.Numbox_CheckandSet(txtVapVisc, ControlContext.Resolve("vapvisc"), "CurrentUnits")
    End Sub

    Private Sub cmdhelp_Click() Handles cmdhelp.Click
        OpenHelp()
    End Sub

    Private Sub cmdinitial_Click() Handles cmdinitial.Click
        ' Update_values is passed as a callback together with the phase combo and status label.
        InitializeBlock(ControlContext, cbovalidphases, lblrunstat, Utils, AddressOf Update_values)
    End Sub

    Private Sub chkInStagP_Click() Handles ChkInStagP.CheckedChanged
        ' While init is True, the stored value wins over the checkbox; then the checkbox is stored.
        If init = True Then
            If ControlContext.InletStagPressure.Value = "Yes" Then
                ChkInStagP.Checked = True
            Else
                ChkInStagP.Checked = False
            End If
        End If

        ' The stagnation-method combo's gray state follows this check box.
        If ChkInStagP.Checked = True Then
            ControlContext.InletStagPressure.Value = "Yes"
            Utils.GrayOut(cbostagcalc, True)
        Else
            ControlContext.InletStagPressure.Value = "No"
            Utils.GrayOut(cbostagcalc, False)
        End If
    End Sub

    Private Sub chkKv_Click() Handles chkKv.CheckedChanged
        ' Same rule as chkInStagP_Click: during init the stored ViscCorr value sets the box first.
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

        ' Both viscosity groups open only while the correction is on.
        frmviscosity.Enabled = chkKv.Checked
        frmVapVisc.Enabled = frmviscosity.Enabled

        ' The liquid check box is disabled for "Vapor-Only", and the vapour box below for
        ' "Liquid-Only", even when the correction is on.
        chkLiqVisc.Enabled = frmviscosity.Enabled And cbovalidphases.Text <> "Vapor-Only"
        ' Setting Checked from the stored flag raises the viscosity check boxes' own handlers when
        ' the state changes, which write the flag back and enable their boxes without regard to
        ' the frame.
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

        ' Enablement is worked out again here from both the frame and the check box; for example
        ' with the correction off, a checked liquid flag still leaves txtVisA disabled.
        txtVisA.Enabled = frmviscosity.Enabled And chkLiqVisc.Checked
        txtVisB.Enabled = txtVisA.Enabled
        lblA.Enabled = txtVisA.Enabled
        lblB.Enabled = txtVisA.Enabled

        txtVapVisc.Enabled = frmviscosity.Enabled And chkVapVisc.Checked
        lblVapVisc.Enabled = txtVapVisc.Enabled
    End Sub

    ''' <summary>
    ''' Each selection combo below copies its text straight into the matching ControlContext
    ''' property.
    ''' </summary>
    Private Sub cbocomponentlist_Click() Handles cbocomponentlist.SelectedIndexChanged
        ControlContext.ComponentList.Value = cbocomponentlist.Text
    End Sub

    Private Sub cboFlash_Click() Handles cboFlash.SelectedIndexChanged
        ControlContext.flash_calc.Value = cboFlash.Text
    End Sub

    Private Sub cbostagcalc_Click() Handles cbostagcalc.SelectedIndexChanged
        ControlContext.stagcalc.Value = cbostagcalc.Text
    End Sub

    Private Sub cbovsprg_Click() Handles cbovsprg.SelectedIndexChanged
        ControlContext.springtype.Value = cbovsprg.Text
    End Sub

    Private Sub cboflwmeth_Click() Handles cboflwmeth.SelectedIndexChanged
        ' Stores the chosen method name as text.
        ControlContext.flow_calc.Value = cboflwmeth.Text
        ' The Kv field only applies to the Diener method.
        txtkv.Visible = cboflwmeth.Text.Equals("Diener")
        lblkv.Visible = txtkv.Visible
    End Sub

    Private Sub cbovalidphases_Click() Handles cbovalidphases.SelectedIndexChanged
        ControlContext.ValidPhases.Value = cbovalidphases.Text
        Select Case cbovalidphases.Text
            Case "Liquid-Only"
                single_phase = True
                ' With liquid only, "Incompressible Fluid" is the sole method and is stored in the
                ' model directly.
                cboflwmeth.Items.Clear()
                cboflwmeth.Items.Add("Incompressible Fluid")
                cboflwmeth.Text = "Incompressible Fluid"
                ControlContext.flow_calc.Value = cboflwmeth.Text
                lblalpha1.Text = "Discharge coefficient (Cd):"
                txtalpha2.Visible = False
                lblalpha2.Visible = False
                ' Single-phase modes show the one Cd value in txtalpha1, while two-phase mode
                ' shows alpha_l and alpha_v instead.
                txtalpha1.Text = VBUtils_class.FormatAsString(ControlContext.CD.Value, Utils.numform)
            Case "Vapor-Only"
                single_phase = True
                cboflwmeth.Items.Clear()
                cboflwmeth.Items.Add("Incompressible Fluid")
                cboflwmeth.Items.Add("Schmidt-Westphal")
                cboflwmeth.Items.Add("Compressible Fluid")
                ' A stored vapour method is kept only if it is one of these three; otherwise the
                ' default is stored so the model matches the list.
                Dim flow As Object = ControlContext.flow_calc.Value
                ' With Option Strict Off, flow is an Object compared late-bound against each name.
                If flow = "Incompressible Fluid" Or flow = "Compressible Fluid" Or flow = "Schmidt-Westphal" Then
                    cboflwmeth.Text = flow
                Else
                    cboflwmeth.Text = "Compressible Fluid"
                    ControlContext.flow_calc.Value = cboflwmeth.Text
                End If
                lblalpha1.Text = "Discharge coefficient (Cd):"
                txtalpha2.Visible = False
                lblalpha2.Visible = False
                txtalpha1.Text = VBUtils_class.FormatAsString(ControlContext.CD.Value, Utils.numform)
            ' With two phases the full method list comes back from flow_calc, and the liquid and
            ' vapour coefficients are shown in place of the single Cd.
            Case Else
                single_phase = False
                ' InitCbo refills the method list from the flow_calc variable.
                Utils.InitCbo(cboflwmeth, ControlContext.flow_calc)
                lblalpha1.Text = "Discharge coefficient (Liquid):"
                txtalpha2.Visible = True
                lblalpha2.Visible = True
                txtalpha1.Text = VBUtils_class.FormatAsString(ControlContext.alpha_l.Value, Utils.numform)
                txtalpha2.Text = VBUtils_class.FormatAsString(ControlContext.alpha_v.Value, Utils.numform)
        End Select
        ' The fields that depend on the phase and method follow them.
        cboflwmeth_Click()
        chkInStagP_Click()
        ' Called last because it reads cbovalidphases.Text, already set, to decide which viscosity
        ' check boxes are available.
        chkKv_Click()
    End Sub

    Private Sub cbovalchar_Click() Handles cbovalchar.SelectedIndexChanged
        ' Stores the characteristic choice; "UsrTab" selects a user table.
        ControlContext.CHAR_EQN.Value = cbovalchar.Text
        If cbovalchar.Text = "UsrTab" Then
            usrtabchar = True
            cmdUConf.Visible = True
            ' The point count, file name and title are loaded from the model before init_usertab
            ' runs.
            txtNumPoints.Text = ControlContext.Val.npts.Value
            txtFileName.Text = ControlContext.FileName.Value
            txtCharTitle.Text = ControlContext.CharTitle.Value
            init_usertab()
        Else
            usrtabchar = False
            cmdUConf.Visible = False
            ' For any other characteristic the table frame is hidden and the graph shown.
            pctGraphChar.Visible = True
            Frame3.Visible = False
        End If
        ' The characteristic graph is redrawn in both cases.
        GraphChar_update()
    End Sub

    ''' <summary>
    ''' Each unit combo sets its variable's units and shows the value again in them.
    ''' </summary>
    Private Sub cbodiamuom_Click() Handles cbodiamuom.SelectedIndexChanged
        ' Units are set before the value is read back in "CurrentUnits", so the box shows the
        ' value converted to the new units; every unit combo below keeps this order.
        ControlContext.d0.Units = cbodiamuom.Text
        txtdiam.Text = VBUtils_class.FormatAsString(ControlContext.d0.Value("CurrentUnits"), Utils.numform)
    End Sub

    Private Sub cbodiaminuom_Click() Handles cbodiaminuom.SelectedIndexChanged
        ControlContext.di.Units = cbodiaminuom.Text
        txtdiamin.Text = VBUtils_class.FormatAsString(ControlContext.di.Value("CurrentUnits"), Utils.numform)
    End Sub

    Private Sub cbodiamoutuom_Click() Handles cbodiamoutuom.SelectedIndexChanged
        ControlContext.d_o.Units = cbodiamoutuom.Text
        txtdiamout.Text = VBUtils_class.FormatAsString(ControlContext.d_o.Value("CurrentUnits"), Utils.numform)
    End Sub

    Private Sub cbopres1uom_Click() Handles cbopres1uom.SelectedIndexChanged
        ControlContext.Pres1.Units = cbopres1uom.Text
        txtpres1.Text = VBUtils_class.FormatAsString(ControlContext.Pres1.Value("CurrentUnits"), Utils.numform)
    End Sub

    Private Sub cbopres2uom_Click() Handles cbopres2uom.SelectedIndexChanged
        ControlContext.Pres2.Units = cbopres2uom.Text
        txtpres2.Text = VBUtils_class.FormatAsString(ControlContext.Pres2.Value("CurrentUnits"), Utils.numform)
    End Sub

    Private Sub cbopres3uom_Click() Handles cbopres3uom.SelectedIndexChanged
        ControlContext.Pres3.Units = cbopres3uom.Text
        txtpres3.Text = VBUtils_class.FormatAsString(ControlContext.Pres3.Value("CurrentUnits"), Utils.numform)
    End Sub

    Private Sub cbopres4uom_Click() Handles cbopres4uom.SelectedIndexChanged
        ControlContext.Pres4.Units = cbopres4uom.Text
        txtpres4.Text = VBUtils_class.FormatAsString(ControlContext.Pres4.Value("CurrentUnits"), Utils.numform)
    End Sub

    Private Sub cbopres5uom_Click() Handles cbopres5uom.SelectedIndexChanged
        ControlContext.Pres5.Units = cbopres5uom.Text
        txtpres5.Text = VBUtils_class.FormatAsString(ControlContext.Pres5.Value("CurrentUnits"), Utils.numform)
    End Sub

    Private Sub cbopos1uom_Click() Handles cbopos1uom.SelectedIndexChanged
        ControlContext.Pos1.Units = cbopos1uom.Text
        txtpos1.Text = VBUtils_class.FormatAsString(ControlContext.Pos1.Value("CurrentUnits"), Utils.numform)
    End Sub

    Private Sub cbopos2uom_Click() Handles cbopos2uom.SelectedIndexChanged
        ControlContext.Pos2.Units = cbopos2uom.Text
        txtpos2.Text = VBUtils_class.FormatAsString(ControlContext.Pos2.Value("CurrentUnits"), Utils.numform)
    End Sub

    Protected Overrides ReadOnly Property HelpID() As Integer
        Get
            Return 575
        End Get
    End Property

End Class
