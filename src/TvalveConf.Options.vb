' Keeps a Windows Forms options panel in step with the block data held in ControlContext. Each
' combo box's SelectedIndexChanged handler writes the chosen text into a ControlContext field's
' Value or Units. Units handlers then refill their paired text box from the value read back in
' current units. The valid-phases handler rebuilds the flow method list and then runs the flow
' method and check box handlers directly, so visibility and stored values follow the new choice.
' Option Strict Off lets these late-bound member calls on the Object-typed context compile.
Option Strict Off
Option Explicit On
Imports Infragistics.Win.UltraWinGrid
Imports FenneVo.BaseADPRelFuncs
Imports DynamicsShared
Imports DynamicsShared.VBUtils_class

Partial Public Class TvalveConf
  Inherits DynamicsShared.UserControlBase

  Public WithEvents txtVisB As System.Windows.Forms.TextBox
  Public WithEvents lblA As System.Windows.Forms.Label
  Public WithEvents lblB As System.Windows.Forms.Label
  Public WithEvents Frame3 As System.Windows.Forms.Panel
  Public WithEvents txtFileName As System.Windows.Forms.TextBox
  Public WithEvents cmdsave As System.Windows.Forms.Button
  Public WithEvents cmdLoad As System.Windows.Forms.Button
  Public WithEvents txtNumPoints As System.Windows.Forms.TextBox
  Public WithEvents txtCharTitle As System.Windows.Forms.TextBox
  Public WithEvents cmdUDiag As System.Windows.Forms.Button
  Public WithEvents lblFileName As System.Windows.Forms.Label
  Public WithEvents lblNumPoints As System.Windows.Forms.Label
  Public WithEvents lbluchardesc As System.Windows.Forms.Label

  ''' <summary>
  ''' The setter stores the new context in the base class before raising ControlContextChange, so
  ''' handlers of that event already see the new object.
  ''' </summary>
  Public Overrides Property ControlContext() As Object
    Get
      Return MyBase.ControlContext
    End Get
    Set(ByVal value As Object)
      MyBase.ControlContext = value
      RaiseEvent ControlContextChange()
    End Set
  End Property


	''' <summary>
	''' Has no As clause, so it is typed Object, and it always returns Nothing.
	''' </summary>
	Public ReadOnly Property ATVBPrintStyle
		Get
			' By default, ATVBPrintStyle is disabled (nothing is previewed)
			Return Nothing
		End Get
	End Property


	Private Sub cbocomponentlist_Click() Handles cbocomponentlist.SelectedIndexChanged
    ControlContext.ComponentList.Value = cbocomponentlist.Text
  End Sub

  Private Sub cbostagcalc_Click() Handles cbostagcalc.SelectedIndexChanged
    ControlContext.stagcalc.Value = cbostagcalc.Text
  End Sub

  ''' <summary>
  ''' Units are assigned before the value is read with "CurrentUnits", so the text box shows the
  ''' stored quantity in the newly picked units, formatted with Utils.numform.
  ''' </summary>
  Private Sub cbodiaminuom_Click() Handles cbodiaminuom.SelectedIndexChanged
    ControlContext.di.Units = cbodiaminuom.Text
    txtdiamin.Text = FormatAsString(ControlContext.di.Value("CurrentUnits"), Utils.numform)
  End Sub

  Private Sub cbodiamoutuom_Click() Handles cbodiamoutuom.SelectedIndexChanged
    ControlContext.d_o.Units = cbodiamoutuom.Text
    txtdiamout.Text = FormatAsString(ControlContext.d_o.Value("CurrentUnits"), Utils.numform)
  End Sub

  Private Sub cbodiamuom_Click() Handles cbodiamuom.SelectedIndexChanged
    ControlContext.d0.Units = cbodiamuom.Text
    txtdiam.Text = FormatAsString(ControlContext.d0.Value("CurrentUnits"), Utils.numform)
  End Sub

  Private Sub cbotposuom_Click() Handles cbotposuom.SelectedIndexChanged
    ControlContext.target_pos.Units = cbotposuom.Text
    txttpos.Text = FormatAsString(ControlContext.target_pos.Value("CurrentUnits"), Utils.numform)
  End Sub

  ''' <summary>
  ''' The method is stored before visibility is set. Text matching no Case leaves the Kv controls as
  ''' they were.
  ''' </summary>
  Private Sub cboflwmeth_Click() Handles cboflwmeth.SelectedIndexChanged
    ControlContext.flow_calc.Value = cboflwmeth.Text
    ' Only "Diener" shows the Kv field.
    Select Case cboflwmeth.Text
      Case "Leung-Grolmes"
        txtkv.Visible = False
        lblkv.Visible = False

      Case "Diener"
        txtkv.Visible = True
        lblkv.Visible = True

      Case "Henry-Fauske Frozen"
        txtkv.Visible = False
        lblkv.Visible = False

      Case "Ideal HEM (DIERS)"
        txtkv.Visible = False
        lblkv.Visible = False

      Case "Ideal HEM (Simpson)"
        txtkv.Visible = False
        lblkv.Visible = False

      Case "Schmidt-Westphal"
        txtkv.Visible = False
        lblkv.Visible = False

      Case "Incompressible Fluid", "Compressible Fluid"
        txtkv.Visible = False
        lblkv.Visible = False


    End Select
  End Sub

  ''' <summary>
  ''' Both branches end in GraphChar_update. The "UsrTab" branch loads point count, file name and
  ''' title from the context before init_usertab runs, while the other branch hides Frame3 and shows
  ''' the plain graph.
  ''' </summary>
  Private Sub cbovalchar_Click() Handles cbovalchar.SelectedIndexChanged
    ControlContext.CHAR_EQN.Value = cbovalchar.Text

    If cbovalchar.Text = "UsrTab" Then
      usrtabchar = True
      cmdUConf.Visible = True
      txtNumPoints.Text = ControlContext.Val.npts.Value
      txtFileName.Text = ControlContext.FileName.Value
      txtCharTitle.Text = ControlContext.CharTitle.Value
      init_usertab()
    Else
      usrtabchar = False
      cmdUConf.Visible = False
      pctGraphChar.Visible = True
      Frame3.Visible = False
    End If

    GraphChar_update()
  End Sub

  Private Sub cbovalidphases_Click() Handles cbovalidphases.SelectedIndexChanged
    ControlContext.ValidPhases.Value = cbovalidphases.Text
    Select Case cbovalidphases.Text
      Case "Liquid-Only"
        single_phase = True
        With cboflwmeth
          .Items.Clear()
          .Items.Add("Incompressible Fluid")
          .Text = "Incompressible Fluid"
        End With
        ' The stored method is overwritten so it matches the single entry now offered.
        ControlContext.flow_calc.Value = cboflwmeth.Text
        lblalpha1.Text = "Discharge coefficient (Cd):"
        txtalpha2.Visible = False
        lblalpha2.Visible = False

        txtalpha1.Text = FormatAsString(ControlContext.CD.Value, Utils.numform)

      Case "Vapor-Only"
        single_phase = True

        cboflwmeth.Items.Clear()
        cboflwmeth.Items.Add("Incompressible Fluid")
        cboflwmeth.Items.Add("Schmidt-Westphal")
        cboflwmeth.Items.Add("Compressible Fluid")

        ' A stored method outside the three offered ones is replaced. For example, a stored
        ' "Diener" becomes "Compressible Fluid" in both the combo box and flow_calc.
        Dim flow As Object = ControlContext.flow_calc.Value
        If (flow = "Incompressible Fluid" Or flow = "Compressible Fluid") Or flow = "Schmidt-Westphal" Then
          cboflwmeth.Text = ControlContext.flow_calc.Value
        Else
          cboflwmeth.Text = "Compressible Fluid"
          ControlContext.flow_calc.Value = cboflwmeth.Text
        End If

        lblalpha1.Text = "Discharge coefficient (Cd):"
        txtalpha2.Visible = False
        lblalpha2.Visible = False

        txtalpha1.Text = FormatAsString(ControlContext.CD.Value, Utils.numform)

      ' Two-phase input refills the full list through Utils.InitCbo and shows the second
      ' coefficient. It loads alpha_l and alpha_v rather than CD.
      Case Else
        single_phase = False
        Utils.InitCbo(cboflwmeth, ControlContext.flow_calc)
        cboflwmeth.Text = ControlContext.flow_calc.Value
        lblalpha1.Text = "Discharge coefficient (Liquid):"
        txtalpha2.Visible = True
        lblalpha2.Visible = True
        txtalpha1.Text = FormatAsString(ControlContext.alpha_l.Value, Utils.numform)
        txtalpha2.Text = FormatAsString(ControlContext.alpha_v.Value, Utils.numform)

    End Select

    ' Called directly so the Kv field's visibility matches the rebuilt method list. The two check
    ' box handlers then run in this order against the updated state.
    cboflwmeth_Click()

    chkInStagP_Click()
    chkKv_Click()

  End Sub

  Private Sub cboFlash_Click() Handles cboFlash.SelectedIndexChanged
    ControlContext.flash_calc.Value = cboFlash.Text
  End Sub

  Private Sub cmdhelp_Click() Handles cmdhelp.Click
    OpenHelp()
  End Sub

  ''' <summary>
  ''' Passes the context, phase combo, status label, Utils and Update_values as a callback to the
  ''' shared initialisation routine.
  ''' </summary>
  Private Sub cmdinitial_Click() Handles cmdinitial.Click
    InitializeBlock(ControlContext, cbovalidphases, lblrunstat, Utils, AddressOf Update_values)
  End Sub

  ''' <summary>
  ''' Fixed help context number supplied to the base class.
  ''' </summary>
  Protected Overrides ReadOnly Property HelpID As Integer
    Get
      Return 597 'context help number
    End Get
  End Property


End Class
