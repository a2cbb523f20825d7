' Binds the orifice settings controls of this user control to a model object held in
' ControlContext. Each combo box's selection handler copies the chosen text into the matching
' model field, and the two unit combos also redisplay their value in the new unit. Choosing a
' phase rebuilds the flow-method list, sets single_phase, swaps the coefficient fields, and then
' re-runs the flow-method, stagnation-pressure and Kv handlers so the dependent fields follow.
' Because ControlContext is typed Object, every model member used here is resolved at run time,
' and assigning a new context raises ControlContextChange.
Partial Class OrificeConf
    Inherits DynamicsShared.UserControlBase

#Region "Event Handler"
    ''' <summary>
    ''' The signature has no parameters, so a handler gets no sender or data and must read
    ''' ControlContext itself.
    ''' </summary>
    Public Delegate Sub ControlContextChangeEventHandler()
#End Region

#Region "Control declarations"
    ''' <summary>
    ''' These are declared WithEvents so the Handles clauses below can attach the selection and
    ''' click handlers to them.
    ''' </summary>
    Public WithEvents cbostagcalc As System.Windows.Forms.ComboBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents txtkv As System.Windows.Forms.TextBox
	Public WithEvents cboflwmeth As System.Windows.Forms.ComboBox
	Public WithEvents txtalpha2 As System.Windows.Forms.TextBox
	Public WithEvents txtalpha1 As System.Windows.Forms.TextBox
    Public WithEvents lblkv As System.Windows.Forms.Label
	Public WithEvents lblflwmeth As System.Windows.Forms.Label
	Public WithEvents lblalpha2 As System.Windows.Forms.Label
	Public WithEvents lblalpha1 As System.Windows.Forms.Label
    Public WithEvents lblVapVisc As System.Windows.Forms.Label
    Public WithEvents _tabOrifice_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents frmviscosity As System.Windows.Forms.GroupBox
    Public WithEvents txtVisB As System.Windows.Forms.TextBox
    Public WithEvents chkLiqVisc As System.Windows.Forms.CheckBox
    Public WithEvents txtVisA As System.Windows.Forms.TextBox
    Public WithEvents lblB As System.Windows.Forms.Label
    Public WithEvents lblA As System.Windows.Forms.Label
    Public WithEvents chkKv As System.Windows.Forms.CheckBox
    Public WithEvents frmVapVisc As System.Windows.Forms.GroupBox
    Public WithEvents chkVapVisc As System.Windows.Forms.CheckBox
    Public WithEvents txtVapVisc As System.Windows.Forms.TextBox
    Public WithEvents lblrunstat As System.Windows.Forms.Label
    Public WithEvents ChkInStagP As System.Windows.Forms.CheckBox
    Public WithEvents _tabOrifice_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents Frmsettings As System.Windows.Forms.GroupBox
    Public WithEvents cbodorfuom As System.Windows.Forms.ComboBox
    Public WithEvents txtdorf As System.Windows.Forms.TextBox
    Public WithEvents cbodiamuom As System.Windows.Forms.ComboBox
	Public WithEvents txtdiam As System.Windows.Forms.TextBox
	Public WithEvents lblorf As System.Windows.Forms.Label
	Public WithEvents lbldiam As System.Windows.Forms.Label
    Public WithEvents Frmpsvparam As System.Windows.Forms.GroupBox
    Public WithEvents cbocomponentlist As System.Windows.Forms.ComboBox
    Public WithEvents cbovalidphases As System.Windows.Forms.ComboBox
    Public WithEvents cboFlash As System.Windows.Forms.ComboBox
    Public WithEvents lblcomponentlist As System.Windows.Forms.Label
    Public WithEvents lblvalidphase As System.Windows.Forms.Label
    Public WithEvents lblFlash As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents FrmMain As System.Windows.Forms.Panel
    Public WithEvents cmdinitial As System.Windows.Forms.Button
	Public WithEvents cmdhelp As System.Windows.Forms.Button
    Public WithEvents tabOrifice As System.Windows.Forms.TabControl
    Public WithEvents _tabOrifice_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents FrmStag As System.Windows.Forms.GroupBox
    Public WithEvents lblStagCalc As System.Windows.Forms.Label
    Public WithEvents LblInStagP As System.Windows.Forms.Label
#End Region

    Public Overrides Property ControlContext() As Object
        Get
            Return MyBase.ControlContext
        End Get
        Set(ByVal Value As Object)
            ' The base value is stored before the event is raised, so a handler that reads
            ' ControlContext sees the new object.
            MyBase.ControlContext = Value
            RaiseEvent ControlContextChange()
        End Set
    End Property

    Public ReadOnly Property ATVBPrintStyle() As Object
        Get
            ' Always Nothing, so no print style is supplied through this property.
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Despite the Click name, this handles SelectedIndexChanged, so it also runs when code changes
    ''' the selection.
    ''' </summary>
    Private Sub cbocomponentlist_Click() Handles cbocomponentlist.SelectedIndexChanged
        ControlContext.ComponentList.Value = cbocomponentlist.Text
    End Sub

    Private Sub cbodorfuom_Click() Handles cbodorfuom.SelectedIndexChanged
        ' The unit is set before Value("CurrentUnits") is read, so the text box shows the value
        ' read after the unit change, formatted with Utils.numform.
        ControlContext.diam_orf.Units = cbodorfuom.Text
        txtdorf.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.diam_orf.Value("CurrentUnits"), Utils.numform)
    End Sub

    Private Sub cbodiamuom_Click() Handles cbodiamuom.SelectedIndexChanged
        ' As with the orifice diameter above, the unit is written first and the value is then
        ' redisplayed.
        ControlContext.d0.Units = cbodiamuom.Text
        txtdiam.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.d0.Value("CurrentUnits"), Utils.numform)
    End Sub

    Private Sub cboFlash_Click() Handles cboFlash.SelectedIndexChanged
        ControlContext.flash_calc.Value = cboFlash.Text
    End Sub

    Private Sub cbostagcalc_Click() Handles cbostagcalc.SelectedIndexChanged
        ControlContext.stagcalc.Value = cbostagcalc.Text
    End Sub

    Private Sub cboflwmeth_Click() Handles cboflwmeth.SelectedIndexChanged
        ' The comparison with "Diener" is case-sensitive. For example, Liquid-Only offers only
        ' Incompressible Fluid, so Kv stays hidden for that phase.
        ControlContext.flow_calc.Value = cboflwmeth.Text
        ' The Kv field only applies to the Diener method.
        txtkv.Visible = cboflwmeth.Text.Equals("Diener")
        lblkv.Visible = txtkv.Visible
    End Sub

    ''' <summary>
    ''' Writes the phase choice to the model, then rebuilds the flow-method list so it only offers
    ''' the methods that fit that phase, and shows Cd for one phase or both coefficients for two.
    ''' </summary>
    Private Sub cbovalidphases_Click() Handles cbovalidphases.SelectedIndexChanged
        ' The model gets the phase before the list is rebuilt, so later reads of ValidPhases
        ' already see it.
        ControlContext.ValidPhases.Value = cbovalidphases.Text
        Select Case cbovalidphases.Text
            Case "Liquid-Only"
                single_phase = True
                cboflwmeth.Items.Clear()
                cboflwmeth.Items.Add("Incompressible Fluid")
                cboflwmeth.Text = "Incompressible Fluid"
                ' The value is stored explicitly so the model holds the single method this list
                ' offers.
                ControlContext.flow_calc.Value = cboflwmeth.Text
                lblalpha1.Text = "Discharge coefficient (Cd):"
                txtalpha2.Visible = False
                lblalpha2.Visible = False
                ' In single-phase mode one coefficient, CD, is shown, and the second field is
                ' hidden.
                txtalpha1.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.CD.Value, Utils.numform)
            Case "Vapor-Only"
                single_phase = True
                cboflwmeth.Items.Clear()
                cboflwmeth.Items.Add("Incompressible Fluid")
                cboflwmeth.Items.Add("Schmidt-Westphal")
                cboflwmeth.Items.Add("Compressible Fluid")
                ' The stored method is kept if the vapour list offers it; otherwise Compressible
                ' Fluid is chosen and stored.
                Select Case ControlContext.flow_calc.Value
                    Case "Incompressible Fluid", "Compressible Fluid", "Schmidt-Westphal"
                        cboflwmeth.Text = ControlContext.flow_calc.Value
                    Case Else
                        cboflwmeth.Text = "Compressible Fluid"
                        ControlContext.flow_calc.Value = cboflwmeth.Text
                End Select
                lblalpha1.Text = "Discharge coefficient (Cd):"
                txtalpha2.Visible = False
                lblalpha2.Visible = False
                txtalpha1.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.CD.Value, Utils.numform)
            Case Else
                single_phase = False
                ' For two phases the list is filled by Utils.InitCbo from the flow_calc field, not
                ' from a fixed set as in the cases above.
                Utils.InitCbo(cboflwmeth, ControlContext.flow_calc)
                lblalpha1.Text = "Discharge coefficient (Liquid):"
                txtalpha2.Visible = True
                lblalpha2.Visible = True
                ' Two phases show the liquid and vapour coefficients alpha_l and alpha_v instead
                ' of CD.
                txtalpha1.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.alpha_l.Value, Utils.numform)
                txtalpha2.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.alpha_v.Value, Utils.numform)
        End Select
        ' The dependent fields follow the new phase and method.
        cboflwmeth_Click()
        ' These handlers are called directly rather than through events, so the
        ' stagnation-pressure and Kv fields refresh even when their check boxes did not change.
        chkInStagP_Click()
        chkKv_Click()
    End Sub

    Private Sub cmdhelp_Click() Handles cmdhelp.Click
        ' Help opening is left to OpenHelp, and this button passes no context to it.
        OpenHelp()
    End Sub

    Private Sub cmdinitial_Click() Handles cmdinitial.Click
        ' Update_values is handed over with AddressOf as a delegate, together with the model, the
        ' phase combo and the status label.
        InitializeBlock(ControlContext, cbovalidphases, lblrunstat, Utils, AddressOf Update_values)
    End Sub
End Class
