' Provides the settings form for a pressure-drop block, tying its combo boxes and text boxes to
' parameters of the block reached through ControlContext. UserControl_Show builds the shared Utils
' helper and then calls Init_Form, which fills the combo lists and calls Update_values to copy
' block values into the controls. Unit combos and numeric boxes write back to the block as the
' user edits them, and the pressure-drop type combo decides which input rows are enabled. The
' initialize button walks the flowsheet upstream to find a source that has liquid, copies the
' inlet and flash values from it, and runs the simulation twice, the second time with the block's
' Initialize parameter set to No. Progress and failures are reported in lblrunstat.
<System.Runtime.InteropServices.ProgId("FenneVo38_0.DeltaPConf")> Partial Public Class DeltaPConf
    Inherits DynamicsShared.UserControlBase

    Public Event ControlContextChange()
    Dim m_controlcontext As Object
    ''' <summary>
    ''' Set once the host window title has been written, so later shows skip that step.
    ''' </summary>
    Dim blSized As Boolean
    Public Overrides Property ControlContext() As Object
        Get
            ControlContext = MyBase.ControlContext
        End Get
        Set(ByVal Value As Object)
            MyBase.ControlContext = Value
            ' Raised only after the base class holds the new value, so a handler that reads
            ' ControlContext sees the new context.
            RaiseEvent ControlContextChange()
        End Set
    End Property
    ''' <summary>
    ''' Always returns Nothing.
    ''' </summary>
    ReadOnly Property ATVBPrintStyle() As Object
        Get
            ATVBPrintStyle = Nothing
        End Get
    End Property

    ''' <summary>
    ''' Shared by every handler below and created anew in UserControl_Show, so any handler that runs
    ''' before the first show finds it Nothing.
    ''' </summary>
    Dim Utils As DynamicsShared.VBUtils_class

    Private Sub cbocomponentlist_Click() Handles cbocomponentlist.SelectedIndexChanged
        'Two way binding between ActiveX control ComponentList object values and UI
        ControlContext.ComponentList.Value = cbocomponentlist.Text
    End Sub

    ''' <summary>
    ''' Units are changed before the value is read back in CurrentUnits, so the box shows the number
    ''' for the newly chosen unit; swapping the two lines would show the number for the old unit.
    ''' </summary>
    Private Sub cbofvduom_Click() Handles cbofvduom.SelectedIndexChanged
        'Two way binding between ActiveX control fvd object values and UI
        ControlContext.fvd.Units = cbofvduom.Text
        txtfvd.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.fvd.Value("CurrentUnits"), Utils.numform)
    End Sub

    ''' <summary>
    ''' Same order as the flow handler: set the units, then reread the value in CurrentUnits.
    ''' </summary>
    Private Sub cborhoduom_Click() Handles cborhoduom.SelectedIndexChanged
        'Two way binding between ActiveX control Rhod object values and UI
        ControlContext.Rhod.Units = cborhoduom.Text
        txtrhod.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.Rhod.Value("CurrentUnits"), Utils.numform)
    End Sub

    ''' <summary>
    ''' Same units-then-value order as the other unit combos.
    ''' </summary>
    Private Sub cbopdrpduom_Click() Handles cbopdrpduom.SelectedIndexChanged
        'Two way binding between ActiveX control Pdropd object values and UI
        ControlContext.Pdropd.Units = cbopdrpduom.Text
        txtpdrpd.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.Pdropd.Value("CurrentUnits"), Utils.numform)
    End Sub

    ''' <summary>
    ''' Same units-then-value order as the other unit combos.
    ''' </summary>
    Private Sub cbopdrpuom_Click() Handles cbopdrpuom.SelectedIndexChanged
        'Two way binding between ActiveX control P_drop object values and UI
        ControlContext.P_drop.Units = cbopdrpuom.Text
        txtpdrp.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.P_drop.Value("CurrentUnits"), Utils.numform)
    End Sub

    ''' <summary>
    ''' Same units-then-value order as the other unit combos.
    ''' </summary>
    Private Sub cbodiamuom_Click() Handles cbodiamuom.SelectedIndexChanged
        'Two way binding between ActiveX control diam object values and UI
        ControlContext.diam.Units = cbodiamuom.Text
        txtdiam.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.diam.Value("CurrentUnits"), Utils.numform)
    End Sub

    ''' <summary>
    ''' Exactly one input group ends up enabled. Press-calc leaves only the P_drop row, Flow-calc
    ''' leaves the fvd, Rhod and Pdropd rows, and any other text leaves the velocity head and
    ''' diameter rows. Update_values also calls this handler, so the enable state is rebuilt
    ''' whenever values are reloaded.
    ''' </summary>
    Private Sub cbopdtype_Click() Handles cbopdtype.SelectedIndexChanged
        'Two way binding between ActiveX control pdtype object values and UI
        ControlContext.pdtype.Value = cbopdtype.Text

        If cbopdtype.Text = "Press-calc" Then
            lblfvd.Enabled = False
            txtfvd.Enabled = False
            cbofvduom.Enabled = False
            lblrhod.Enabled = False
            txtrhod.Enabled = False
            cborhoduom.Enabled = False
            lblpdrpd.Enabled = False
            txtpdrpd.Enabled = False
            cbopdrpduom.Enabled = False
            lblpdrp.Enabled = True
            txtpdrp.Enabled = True
            cbopdrpuom.Enabled = True
            lblVelHead.Enabled = False
            txtvelHead.Enabled = False
            lbldiam.Enabled = False
            txtdiam.Enabled = False
            cbodiamuom.Enabled = False
        ElseIf cbopdtype.Text = "Flow-calc" Then
            lblfvd.Enabled = True
            txtfvd.Enabled = True
            cbofvduom.Enabled = True
            lblrhod.Enabled = True
            txtrhod.Enabled = True
            cborhoduom.Enabled = True
            lblpdrpd.Enabled = True
            txtpdrpd.Enabled = True
            cbopdrpduom.Enabled = True
            lblpdrp.Enabled = False
            txtpdrp.Enabled = False
            cbopdrpuom.Enabled = False
            lblVelHead.Enabled = False
            txtvelHead.Enabled = False
            lbldiam.Enabled = False
            txtdiam.Enabled = False
            cbodiamuom.Enabled = False
        Else
            lblfvd.Enabled = False
            txtfvd.Enabled = False
            cbofvduom.Enabled = False
            lblrhod.Enabled = False
            txtrhod.Enabled = False
            cborhoduom.Enabled = False
            lblpdrpd.Enabled = False
            txtpdrpd.Enabled = False
            cbopdrpduom.Enabled = False
            lblpdrp.Enabled = False
            txtpdrp.Enabled = False
            cbopdrpuom.Enabled = False
            lblVelHead.Enabled = True
            txtvelHead.Enabled = True
            lbldiam.Enabled = True
            txtdiam.Enabled = True
            cbodiamuom.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Only the text is written back; unlike the unit combos, no text box depends on it.
    ''' </summary>
    Private Sub cbovalidphases_Click() Handles cbovalidphases.SelectedIndexChanged
        'Two way binding between ActiveX control ValidPhases object values and UI
        ControlContext.ValidPhases.Value = cbovalidphases.Text
    End Sub

    Private Sub cmdhelp_Click() Handles cmdhelp.Click
        'Open help file
        OpenHelp()
    End Sub

    Protected Overrides ReadOnly Property HelpID() As Integer
        Get
            HelpID = 661
        End Get
    End Property

    ''' <summary>
    ''' Seeds this block from an upstream source and then runs initialization. The inlet and flash
    ''' values must be written before the second degrees check and the runs. Errors before the run
    ''' step jump to cmdinitial_Click_Error; after On Error Resume Next they are ignored, and only
    ''' Simulation.Successful is checked.
    ''' </summary>
    Private Sub cmdinitial_Click() Handles cmdinitial.Click
        'Initialize the block
        Dim bInHierarchy As Boolean
        Dim T3Phase As Boolean
        Dim pdflash As Object = Nothing

        Dim upstream As Object = Nothing
        Dim downstream_stream As Object = Nothing
        Dim streams As Object
        Dim thestream As Object

        Dim nstep As Short
        Dim pipeint As Short
        Dim entry As Object
        Dim parentModel As Object = Nothing
        Dim reply As Short
        Dim formUpstreamBlockName As New DynamicsShared.formUpstreamBlockName

        On Error GoTo cmdinitial_Click_Error
        'if simulation is not square, abort
        If ControlContext.Application.Simulation.Degrees <> 0 Then
            lblrunstat.ForeColor = Color.Yellow
            lblrunstat.Text = "Simulation not square"
            Exit Sub
        End If

        lblrunstat.ForeColor = Color.Black
        lblrunstat.Text = "Initializing..."
        ' Refresh paints the text at once, because the rest of the handler runs on the UI thread
        ' without yielding.
        lblrunstat.Refresh()

        entry = ControlContext
        Dim currentblockpath As String = entry.getpath
        Dim currentblocklongpath As String = "BLOCKS(""" & entry.Name & """)"
        ' The block counts as nested when its path matches neither its bare name nor
        ' BLOCKS("name"). For example, a block B1 with path H1.B1 is nested, while path B1 is
        ' top-level.
        bInHierarchy = (StrComp(currentblockpath, entry.Name, CompareMethod.Text) <> 0 AndAlso StrComp(currentblockpath, currentblocklongpath, CompareMethod.Text) <> 0)
        If bInHierarchy Then
            ' InStrRev gives the 1-based position of the last dot, so Substring(0, dotIndex - 1)
            ' keeps the text before it. For H1.B1, dotIndex is 3 and modelPath is H1.
            Dim dotIndex As Short = InStrRev(currentblockpath, ".")
            Dim modelPath As String = currentblockpath.ToString.Substring(0, dotIndex - 1)
            parentModel = ControlContext.activedocument.Flowsheet.resolve(modelPath)
        End If

        ' Counts upstream hops; the walk gives up at 100, so a loop in the flowsheet cannot keep
        ' it going forever.
        nstep = 0
        ' Declared as Object but only ever given Boolean values, which Loop Until reads as a
        ' condition.
        Dim foundStream As Object = False
        Do
            If bInHierarchy Then
                streams = parentModel.Streams
            Else
                streams = ControlContext.activedocument.Flowsheet.Streams
            End If
            ' Looks for the stream whose outlet port sits on entry, that is, the stream feeding
            ' the current block; Exit For leaves that stream in thestream.
            For Each thestream In streams
                If thestream.outputConnected <> 0 Then
                    If entry.Name = thestream.OutputblockPort.Parent.Name Then Exit For
                End If
            Next thestream
            ' True only on the first pass, while entry is still this block, so upstream becomes
            ' the stream feeding this block.
            If entry.Name = ControlContext.Name Then
                upstream = thestream
            End If

            ' An unconnected inlet marks a feed stream, so the walk ends with foundStream still
            ' False, which leads to the block-picking dialog below.
            If thestream.inputconnected = 0 Then
                entry = thestream
                Exit Do
            End If
            ' Otherwise the walk moves to the block at the stream's upstream end and repeats.
            entry = thestream.InputblockPort.Parent

            nstep = nstep + 1


            ' Single-unit blocks qualify only when their phases include -Liquid or -FreeWater, or
            ' when this block's own phase choice contains Only. Columns always qualify. A
            ' stream-type entry ends the walk unresolved, and any other type keeps walking.
            Select Case LCase(entry.TypeName)
                Case "rcstr", "psv", "psv2", "pipe2", "pipe3", "burstingdisk", "expansion", "orifice", "deltap", "tvalve", "flash2", "flash3", "mixer", "rcstr2", "rcstr3", "teemixer", "teesplitter"
                    foundStream = entry.ValidPhases.Value.contains("-Liquid") Or entry.ValidPhases.Value.contains("-FreeWater") Or cbovalidphases.Text.Contains("Only")
                Case "radfrac", "petrofrac"
                    foundStream = True
                Case "materialstream", "polymerstream"
                    Exit Do
            End Select
        Loop Until foundStream Or nstep = 100

        ' Reached whenever the walk ended on a stream or reached the step limit. The user picks
        ' the source block, and cancelling exits before anything has been written to the block.
        If foundStream = False Then
            formUpstreamBlockName.ControlContext = ControlContext
            formUpstreamBlockName.ShowDialog()
            If formUpstreamBlockName.bCancel Then
                lblrunstat.Text = "Unable to locate upstream block for initialization"
                lblrunstat.ForeColor = Color.Red
                Exit Sub
            End If
            entry = formUpstreamBlockName.Block
            foundStream = True
        End If

        If nstep = 100 And foundStream = False Then
            DynamicsShared.VBUtils_class.ADMsgBox("Unknown FLOWSHEET structure", MsgBoxStyle.Information)
            Exit Sub
        End If
        'Set inlet stream properties
        ControlContext.In_F.F.Value = upstream.F.Value
        ControlContext.In_F.p.Value = upstream.p.Value

        If bInHierarchy Then
            streams = parentModel.Streams
        Else
            streams = ControlContext.activedocument.Flowsheet.Streams
        End If

        ' Finds this block's outlet stream, the one whose inlet port sits on this block.
        For Each thestream In streams
            If thestream.inputconnected <> 0 Then
                If ControlContext.Name = thestream.InputblockPort.Parent.Name Then
                    downstream_stream = thestream
                    Exit For
                End If
            End If
        Next thestream

        ' A connected far end means another block follows; the user may stop here, and stopping
        ' clears the status text.
        If downstream_stream.outputConnected Then
            reply = DynamicsShared.VBUtils_class.ADMsgBox("Warning: Block is not last in line" & vbCr & "Continue with run?", MsgBoxStyle.YesNo)
            If reply = MsgBoxResult.No Then
                lblrunstat.Text = ""
                Exit Sub
            End If
        End If

        ' Flash values are copied only when this block's phase choice contains -Liquid; otherwise
        ' the flash step is skipped and the runs follow directly.
        If cbovalidphases.Text.Contains("-Liquid") Then
            ' Each case picks the source's flash object and sets T3Phase when that source is
            ' three-phase. A type with no case, or a phase value that no branch matches, leaves
            ' pdflash as Nothing and T3Phase as False.
            Select Case LCase(entry.TypeName)
                Case "rcstr", "materialstream", "deltap", "rcstr2", "rcstr3", "polymerstream"
                    If entry.ValidPhases.Value = "Vapor-Liquid" Then
                        pdflash = entry.pflash2(1)
                        T3Phase = False
                    Else
                        pdflash = entry.pflash3(1)
                        T3Phase = True
                    End If


                ' Flash drums and mixers keep separate dynamic and instant flash objects, chosen
                ' by the mode parameter.
                Case "flash2", "mixer"
                    If entry.ValidPhases.Value = "Vapor-Liquid" Then
                        If entry.mode.Value = "Dynamic" Then
                            pdflash = entry.pflash2_dyn(1)
                        Else
                            pdflash = entry.pflash2_instant(1)
                        End If
                        T3Phase = False
                    Else
                        If entry.ValidPhases.Value = "Vapor-Liquid-Liquid" Then
                            If entry.mode.Value = "Dynamic" Then
                                pdflash = entry.pflash3_dyn(1)
                            Else
                                pdflash = entry.pflash3_instant(1)
                            End If
                            T3Phase = True
                        End If
                    End If

                Case "teesplitter", "teemixer"
                    If entry.ValidPhases.Value = "Vapor-Liquid" Then
                        pdflash = entry.pflash2(1)
                        T3Phase = False
                    Else
                        If entry.ValidPhases.Value = "Vapor-Liquid-Liquid" Then
                            pdflash = entry.pflash3(1)
                            T3Phase = True
                        End If
                    End If

                Case "flash3"
                    If entry.mode.Value = "Dynamic" Then
                        pdflash = entry.pflash3_dyn(1)
                    Else
                        pdflash = entry.pflash3_instant(1)
                    End If
                    T3Phase = True

                ' Columns take their flash object from stage 2 when CondenserPresent is Yes, and
                ' from stage 1 otherwise.
                Case "radfrac"


                    If entry.CondenserPresent.Value = "Yes" Then
                        If entry.stage(2).ValidPhases.Value = "Vapor-Liquid" Then
                            pdflash = entry.stage(2).pflash2(1)
                            T3Phase = False
                        ElseIf entry.stage(2).ValidPhases.Value = "Vapor-Liquid-Liquid" Then
                            pdflash = entry.stage(2).pflash3(1)
                            T3Phase = True
                        End If
                    Else
                        If entry.stage(1).ValidPhases.Value = "Vapor-Liquid" Then
                            pdflash = entry.stage(1).pflash2(1)
                            T3Phase = False
                        ElseIf entry.stage(1).ValidPhases.Value = "Vapor-Liquid-Liquid" Then
                            pdflash = entry.stage(1).pflash3(1)
                            T3Phase = True
                        End If
                    End If

                Case "petrofrac"
                    If entry.CondenserPresent.Value = "Yes" Then
                        If entry.stage(2).ValidPhases.Value = "Vapor-Liquid" Then
                            pdflash = entry.stage(2).pflash2(1)
                            T3Phase = False
                        ElseIf entry.stage(2).ValidPhases.Value = "Vapor-Liquid-Liquid" Then
                            pdflash = entry.stage(2).pflash3(1)
                            T3Phase = True
                        End If
                    Else
                        If entry.stage(1).ValidPhases.Value = "Vapor-Liquid" Then
                            pdflash = entry.stage(1).pflash2(1)
                            T3Phase = False
                        ElseIf entry.stage(1).ValidPhases.Value = "Vapor-Liquid-Liquid" Then
                            pdflash = entry.stage(1).pflash3(1)
                            T3Phase = True
                        End If
                    End If
                Case "psv", "psv2", "orifice", "burstingdisk", "tvalve", "expansion"
                    If entry.ValidPhases.Value = "Vapor-Liquid" Then
                        pdflash = entry.pflash2(1)
                        T3Phase = False
                    Else
                        pdflash = entry.pflash3(1)
                        T3Phase = True
                    End If
                ' Int truncates npts, so an npts of 10 selects element 10 of the flash array under
                ' pint(1).
                Case "pipe2"
                    pipeint = Int(entry.npts.Value)
                    If entry.ValidPhases.Value = "Vapor-Liquid" Then
                        pdflash = entry.pint(1).pflash2_(pipeint)
                        T3Phase = False
                    Else
                        pdflash = entry.pint(1).pflash3_(pipeint)
                        T3Phase = True
                    End If
                Case "pipe3"
                    ' Only the integrate method reads the pint arrays; any other method uses the
                    ' first pcdp flash object.
                    Select Case LCase(entry.pipmeth.Value)
                        Case "integrate"
                            pipeint = Int(entry.npts.Value)
                            If entry.ValidPhases.Value = "Vapor-Liquid" Then
                                pdflash = entry.pint(1).pflash2(pipeint)
                                T3Phase = False
                            Else
                                pdflash = entry.pint(1).pflash3(pipeint)
                                T3Phase = True
                            End If
                        Case Else
                            If entry.ValidPhases.Value = "Vapor-Liquid" Then
                                pdflash = entry.pcdp(1).pflash2o(1)
                                T3Phase = False
                            Else
                                pdflash = entry.pcdp(1).pflash3o(1)
                                T3Phase = True
                            End If
                    End Select

                Case Else
            End Select
            ' The block's main and inlet flash objects both receive the same source values. The
            ' third argument is False only for a Vapor-Liquid setting on this block, while T3Phase
            ' carries the source's phase count.
            If cbovalidphases.Text = "Vapor-Liquid" Then
                Utils.Init_Flash(ControlContext.pflash2(1), pdflash, False, T3Phase)
                Utils.Init_Flash(ControlContext.pflash2in(1), pdflash, False, T3Phase)
            Else
                Utils.Init_Flash(ControlContext.pflash3(1), pdflash, True, T3Phase)
                Utils.Init_Flash(ControlContext.pflash3in(1), pdflash, True, T3Phase)
            End If
        End If

        lblrunstat.ForeColor = Color.Black
        lblrunstat.Text = "Running..."

        ' Checked again after the inlet and flash values have been written, before anything is
        ' run.
        If ControlContext.Application.Simulation.Degrees <> 0 Then
            lblrunstat.ForeColor = Color.Yellow
            lblrunstat.Text = "Simulation not square after spec changes"
            ControlContext.Application.Msg("Simulation not square")
            Exit Sub
        End If
        ' From here on, errors no longer reach the handler, so a failed run is detected only
        ' through Successful.
        On Error Resume Next
        ControlContext.Application.Simulation.RunMode = "Initialization"
        ' The first run uses the Initialize parameter as it stands. The second sets it to No and
        ' runs again, and both runs must succeed before the controls are reloaded.
        ControlContext.Application.Simulation.Run(True)
        If ControlContext.Application.Simulation.Successful = 0 Then
            lblrunstat.Text = "Initialization run failed"
            lblrunstat.ForeColor = Color.Red
            Exit Sub
        End If

        lblrunstat.ForeColor = Color.Black
        lblrunstat.Text = "Initialization run succeeded"

        ControlContext.Initialize.Value = "No"
        ControlContext.Application.Simulation.Run(True)
        If ControlContext.Application.Simulation.Successful = 0 Then
            lblrunstat.Text = "Initialization run failed"
            lblrunstat.ForeColor = Color.Red
            Exit Sub
        End If

        lblrunstat.ForeColor = Color.Black
        lblrunstat.Text = "Initialization run succeeded"

        ' Reloads the controls with the values left by the runs.
        Update_values()
        Exit Sub

cmdinitial_Click_Error:

        ' Entered only through the On Error GoTo jump, so the message shows the error that stopped
        ' the setup.
        If Err.Number <> 0 Then
            DynamicsShared.VBUtils_class.ADMsgBox("Error occured when setting-up the Delta-P" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' Reloads the combo lists and values from the block; relies on Utils having been created by
    ''' UserControl_Show.
    ''' </summary>
    Private Sub FrmMain_DblClick() Handles FrmMain.DoubleClick
        Init_Form()
    End Sub

    ''' <summary>
    ''' Copies the block's current values into the controls, which refreshes the form after a change
    ''' made elsewhere.
    ''' </summary>
    Private Sub lblrunstat_Click() Handles lblrunstat.Click
        'Update the ActiveX control values with the ones entered in UI and refresh the user control UI
        Update_values()
    End Sub

    ''' <summary>
    ''' Key filtering and the lost-focus check both pass the resolved fvd variable and the unit
    ''' shown in its combo, so Utils receives the unit the box is displayed in.
    ''' </summary>
    Private Sub txtfvd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtfvd.KeyPress
        'Checks to see if key is valid (numeric)
        Utils.Numbox_key(txtfvd, ControlContext.Resolve("fvd"), e, cbofvduom.Text)
    End Sub

    Private Sub txtfvd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtfvd.LostFocus
        'Check to see if data entered is valid
        Utils.Numbox_CheckandSet(txtfvd, ControlContext.Resolve("fvd"), cbofvduom.Text)
    End Sub

    Private Sub txtpdrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpdrp.KeyPress
        'Checks to see if key is valid (numeric)
        Utils.Numbox_key(txtpdrp, ControlContext.Resolve("P_drop"), e, cbopdrpuom.Text)
    End Sub

    Private Sub txtpdrp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpdrp.LostFocus
        'Check to see if data entered is valid
        Utils.Numbox_CheckandSet(txtpdrp, ControlContext.Resolve("P_drop"), cbopdrpuom.Text)
    End Sub

    ''' <summary>
    ''' The velocity head box has no unit combo, so a fixed units string is passed instead.
    ''' </summary>
    Private Sub txtvelhead_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvelHead.KeyPress
        'Checks to see if key is valid (numeric)
        Utils.Numbox_key(txtvelHead, ControlContext.Resolve("k"), e, "Current Units")
    End Sub

    Private Sub txtvelhead_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtvelHead.LostFocus
        'Check to see if data entered is valid
        Utils.Numbox_CheckandSet(txtvelHead, ControlContext.Resolve("k"), "Current Units")
    End Sub

    Private Sub txtdiam_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdiam.KeyPress
        'Checks to see if key is valid (numeric)
        Utils.Numbox_key(txtdiam, ControlContext.Resolve("diam"), e, cbodiamuom.Text)
    End Sub

    Private Sub txtdiam_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdiam.LostFocus
        'Check to see if data entered is valid
        Utils.Numbox_CheckandSet(txtdiam, ControlContext.Resolve("diam"), cbodiamuom.Text)
    End Sub

    Private Sub txtpdrpd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpdrpd.KeyPress
        'Checks to see if key is valid (numeric)
        Utils.Numbox_key(txtpdrpd, ControlContext.Resolve("Pdropd"), e, cbopdrpduom.Text)

    End Sub
    Private Sub txtpdrpd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpdrpd.LostFocus
        'Check to see if data entered is valid
        Utils.Numbox_CheckandSet(txtpdrpd, ControlContext.Resolve("Pdropd"), cbopdrpduom.Text)
    End Sub

    Private Sub txtrhod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtrhod.KeyPress
        'Checks to see if key is valid (numeric)
        Utils.Numbox_key(txtrhod, ControlContext.Resolve("Rhod"), e, cborhoduom.Text)
    End Sub

    Private Sub txtrhod_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtrhod.LostFocus
        'Check to see if data entered is valid
        Utils.Numbox_CheckandSet(txtrhod, ControlContext.Resolve("Rhod"), cborhoduom.Text)
    End Sub

    ''' <summary>
    ''' Returns early when no context is attached or the context reports no path, leaving Utils and
    ''' the form unchanged.
    ''' </summary>
    Protected Overrides Sub UserControl_Show()
        If ControlContext Is Nothing Then
            Exit Sub
        ElseIf ControlContext.GetPath = "" Then
            Exit Sub
        End If


        ' A new helper is built and bound to the current context on every show, so the settings
        ' below are applied again each time.
        Utils = New DynamicsShared.VBUtils_class
        Utils.ControlContext = ControlContext

        If Not blSized Then
            Dim hwnd As Integer
            ' The host window is found from this control's handle and titled with the block name;
            ' blSized limits this to the first show.
            hwnd = Utils.GetOCXWhWnd(Me.Handle.ToInt32)
            Dim strText As String = "DeltaP Configure : " + ControlContext.name
            DynamicsShared.VBConstants.SetWindowText(hwnd, strText)

            blSized = True
        End If
        Utils.IsTabbed = False
        Utils.Editing = False
        ' Read as a numeric pattern, this keeps at least one digit on each side of the point and
        ' at most seven decimals, so 2 shows as 2.0 and 0.123456789 as 0.1234568.
        Utils.numform = "#0.0######"
        Init_Form()


    End Sub

    Private Sub Init_Form()
        Utils.compset = ControlContext.ComponentList.Components
        Utils.InitCbo(cbocomponentlist, ControlContext.ComponentList)
        Utils.InitCbo(cbovalidphases, ControlContext.ValidPhases)
        Utils.InitCbo(cbopdtype, ControlContext.pdtype)
        ' The unit combos are filled before Update_values runs, because it reads each value in the
        ' unit its combo shows.
        Utils.InitCboUOM(cbofvduom, ControlContext.fvd)
        Utils.InitCboUOM(cborhoduom, ControlContext.Rhod)
        Utils.InitCboUOM(cbopdrpduom, ControlContext.Pdropd)
        Utils.InitCboUOM(cbopdrpuom, ControlContext.P_drop)
        Utils.InitCboUOM(cbodiamuom, ControlContext.diam)

        'Initialize the UI values to be displayed on the user control Form and Update the UOM text
        Update_values()
    End Sub

    ''' <summary>
    ''' Reads block values into the controls, never the reverse. Each number is read in the unit its
    ''' combo currently shows, so Init_Form must have filled those combos first.
    ''' </summary>
    Private Sub Update_values()
        'Update the ActiveX control values with the ones entered in UI and refresh the user control UI
        cbocomponentlist.Text = CStr(ControlContext.ComponentList.Value)
        cbovalidphases.Text = CStr(ControlContext.ValidPhases.Value)
        cbopdtype.Text = CStr(ControlContext.pdtype.Value)
        ' Called directly so the enabled rows follow the reloaded type; the call also writes the
        ' same type value back to the block.
        cbopdtype_Click()

        txtfvd.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.fvd.Value(cbofvduom.Text), Utils.numform)
        txtrhod.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.Rhod.Value(cborhoduom.Text), Utils.numform)
        txtpdrpd.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.Pdropd.Value(cbopdrpduom.Text), Utils.numform)
        txtpdrp.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.P_drop.Value(cbopdrpuom.Text), Utils.numform)
        ' Velocity head has no unit combo, so it is always read in CurrentUnits.
        txtvelHead.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.k.Value("CurrentUnits"), Utils.numform)
        txtdiam.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.diam.Value(cbodiamuom.Text), Utils.numform)
    End Sub

End Class
