' Keeps the object held in ControlContext in step with this configuration control: each combo box
' handler copies its selection into the matching parameter, and the unit boxes then redisplay that
' value in the chosen units. Reading ControlContext also caches its application, simulation and
' flowsheet in oApp, oSim and oFlow. Choosing valid phases rebuilds the flow method list and the
' discharge coefficient fields, then reruns the dependent handlers. Option Strict Off is what
' allows the late-bound member calls on ControlContext.
Option Strict Off
Option Explicit On
Imports DynamicsShared
Partial Public Class BDiskConf
  Inherits UserControlBase

  Public Event ControlContextChange As ControlContextChangeEventHandler

    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    Public Overrides Property ControlContext() As Object
        Get
            ' Every read runs this getter, so each handler that touches ControlContext also
            ' refreshes oApp, oSim and oFlow from the current context.
            ControlContext = MyBase.ControlContext
            oApp = ControlContext.Application
            oSim = oApp.Simulation
            oFlow = oSim.Flowsheet
        End Get
        Set(ByVal Value As Object)
            MyBase.ControlContext = Value
            ' The event is raised only after the base has stored the value, so listeners read the
            ' new context.
            RaiseEvent ControlContextChange()
        End Set
    End Property


    Public ReadOnly Property ATVBPrintStyle() As Object
        Get
            ' Always returns Nothing.
            ATVBPrintStyle = Nothing

        End Get
    End Property

  Private Sub cbocomponentlist_Click() Handles cbocomponentlist.SelectedIndexChanged
    ControlContext.ComponentList.Value = cbocomponentlist.Text
  End Sub

  Private Sub cbodeltap1uom_Click() Handles cbodeltap1uom.SelectedIndexChanged
    ControlContext.deltap1.Units = cbodeltap1uom.Text
    ' Units are set before the value is read with "CurrentUnits", so the text box shows the number
    ' converted to the newly chosen unit rather than the old one.
    txtdeltap1.Text = VBUtils_class.FormatAsString(ControlContext.deltap1.Value("CurrentUnits"), Utils.numform)
  End Sub

  Private Sub cbodeltap2uom_Click() Handles cbodeltaP2uom.SelectedIndexChanged
    ControlContext.deltap2.Units = cbodeltaP2uom.Text
    txtdeltaP2.Text = VBUtils_class.FormatAsString(ControlContext.deltap2.Value("CurrentUnits"), Utils.numform)
  End Sub

  Private Sub cbodiamuom_Click() Handles cbodiamuom.SelectedIndexChanged
    ControlContext.d0.Units = cbodiamuom.Text
    txtdiam.Text = VBUtils_class.FormatAsString(ControlContext.d0.Value("CurrentUnits"), Utils.numform)
  End Sub

  Private Sub cbodorfuom_Click() Handles cbodorfuom.SelectedIndexChanged
    ControlContext.diam_orf.Units = cbodorfuom.Text
    txtdorf.Text = VBUtils_class.FormatAsString(ControlContext.diam_orf.Value("CurrentUnits"), Utils.numform)
  End Sub

  Private Sub cboflwmeth_Click() Handles cboflwmeth.SelectedIndexChanged
    ControlContext.flow_calc.Value = cboflwmeth.Text
    ' Equals is a case-sensitive match, so the Kv box and its label appear only for exactly
    ' "Diener".
    If cboflwmeth.Text.Equals("Diener") Then
      txtkv.Visible = True
      lblkv.Visible = True
    Else
      txtkv.Visible = False
      lblkv.Visible = False
    End If
  End Sub

  Private Sub cbostagcalc_Click() Handles cbostagcalc.SelectedIndexChanged
    ControlContext.stagcalc.Value = cbostagcalc.Text
  End Sub

  Private Sub cbovalidphases_Click() Handles cbovalidphases.SelectedIndexChanged
    ControlContext.ValidPhases.Value = cbovalidphases.Text

    ' Liquid-Only offers just Incompressible Fluid. Vapor-Only keeps a stored method among its
    ' three choices and otherwise forces Compressible Fluid; a stored "Diener", for example,
    ' becomes "Compressible Fluid". Any other text counts as two-phase, with the full list from
    ' InitCbo and separate liquid and vapor coefficients.
    Select Case cbovalidphases.Text
      Case "Liquid-Only"
        single_phase = True
        cboflwmeth.Items.Clear()
        cboflwmeth.Items.Add("Incompressible Fluid")
        cboflwmeth.Text = "Incompressible Fluid"
        ControlContext.flow_calc.Value = cboflwmeth.Text
        lblalpha1.Text = "Discharge coefficient (Cd):"
        txtalpha2.Visible = False
        lblalpha2.Visible = False
        txtalpha1.Text = VBUtils_class.FormatAsString(ControlContext.CD.Value(), Utils.numform)
      Case "Vapor-Only"
        single_phase = True
        cboflwmeth.Items.Clear()
        cboflwmeth.Items.Add("Incompressible Fluid")
        cboflwmeth.Items.Add("Schmidt-Westphal")
        cboflwmeth.Items.Add("Compressible Fluid")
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
        txtalpha1.Text = VBUtils_class.FormatAsString(ControlContext.CD.Value(), Utils.numform)
      Case Else
        single_phase = False
        Utils.InitCbo(cboflwmeth, ControlContext.flow_calc)
        cboflwmeth.Text = ControlContext.flow_calc.Value
        lblalpha1.Text = "Discharge coefficient (Liquid):"
        txtalpha2.Visible = True
        lblalpha2.Visible = True
        txtalpha1.Text = VBUtils_class.FormatAsString(ControlContext.alpha_l.Value(), Utils.numform)
        txtalpha2.Text = VBUtils_class.FormatAsString(ControlContext.alpha_v.Value(), Utils.numform)
    End Select
    ' These run after the list and fields are rebuilt, so Kv visibility follows whatever flow
    ' method was just selected.
    Call cboflwmeth_Click()
    Call chkInStagP_Click()
    Call chkKv_Click()
  End Sub

  Private Sub cboFlash_Click() Handles cboFlash.SelectedIndexChanged
    ControlContext.flash_calc.Value = cboFlash.Text
  End Sub

  Private Sub cmdhelp_Click() Handles cmdhelp.Click
    OpenHelp()
  End Sub

  Private Sub cmdinitial_Click() Handles cmdinitial.Click
    ' Update_values is passed as a delegate alongside the phase combo and status label.
    InitializeBlock(ControlContext, cbovalidphases, lblrunstat, Utils, AddressOf Update_values)
  End Sub

  Protected Overrides ReadOnly Property HelpID() As Integer
    Get
      Dim lHelpID As Integer
      ' Every branch yields 558, so the selected tab does not change the result.
      Select Case tabBDisk.SelectedTab.Name
        Case "_tabBDisk_TabPage0"
          lHelpID = 558
        Case "_tabBDisk_TabPage1"
          lHelpID = 558
        Case Else
          lHelpID = 558
      End Select
      Return lHelpID
    End Get
  End Property
End Class
