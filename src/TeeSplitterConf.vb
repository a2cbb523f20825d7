' Provides the configuration panel for a tee-splitter block, binding its combo boxes and number
' boxes to the block's properties and running an initialization sequence. The ControlContext
' property is the block, and every handler reaches the block's variables through it.
' UserControl_Show must run first, because it creates Utils, which the number-box handlers,
' Init_Form and Update_values all depend on. Init_Form loads the combo lists and then calls
' Update_values, which copies the block's current values into the controls. cmdinitial_Click walks
' the flowsheet upstream to find a block to take flash values from. It seeds this block's flashes
' and in-stream values, then runs the simulation twice and refreshes the display.
Imports DynamicsShared

Public Class TeeSplitterConf
    Inherits UserControlBase

    ''' <summary>
    ''' Raised from the ControlContext setter each time a new block context is assigned.
    ''' </summary>
    Public Event ControlContextChange()

    Dim m_controlcontext As Object
    ''' <summary>
    ''' Application, simulation and flowsheet objects, refreshed on every ControlContext Get;
    ''' Update_values reads oFlow for the global reverse-flow flag.
    ''' </summary>
    Dim oApp, oSim, oFlow As Object
    ''' <summary>
    ''' blSized makes the window caption get set only on the first UserControl_Show.
    ''' </summary>
    Dim blSized, single_phase, init As Boolean

    ''' <summary>
    ''' Stays Nothing until UserControl_Show creates it, so handlers that use it depend on the panel
    ''' having been shown with a valid block.
    ''' </summary>
    Private Utils As VBUtils_class

    ''' <summary>
    ''' Every Get with a context also refreshes oApp, oSim and oFlow from it. Update_values reads
    ''' oFlow only after ControlContext has been read, so oFlow matches the current context.
    ''' </summary>
    Public Overrides Property ControlContext() As Object
        Get
            ControlContext = MyBase.ControlContext
            If ControlContext Is Nothing Then Exit Property
            'Store a local reference to the DYNSYS Application obj.
            oApp = ControlContext.Application
            oSim = oApp.Simulation
            oFlow = oSim.Flowsheet
        End Get
        Set(ByVal Value)
            MyBase.ControlContext = Value
            ' Stores the block before raising the event, so listeners that read ControlContext see
            ' the new block.
            RaiseEvent ControlContextChange()
        End Set
    End Property

    Private Sub cbocomponentlist_Click() Handles cbocomponentlist.SelectedIndexChanged
        ' Writes the selected text straight into the block's variable; no check is made that it is
        ' one of the listed options.
        ControlContext.ComponentList.Value = cbocomponentlist.Text
    End Sub

    Private Sub cbovalidphases_Click() Handles cbovalidphases.SelectedIndexChanged
        ControlContext.ValidPhases.Value = cbovalidphases.Text
    End Sub

    Private Sub cbodiamuom_Click() Handles cbodiamuom.SelectedIndexChanged
        ' Units are switched first, so that the value read back in "CurrentUnits" is the same
        ' quantity shown in the newly chosen unit.
        ControlContext.diam.Units = cbodiamuom.Text
        txtdiameter.Text = VBUtils_class.FormatAsString(ControlContext.diam.Value("CurrentUnits"), Utils.numform)
    End Sub

    Private Sub cmdhelp_Click() Handles cmdhelp.Click
        OpenHelp()
    End Sub
    Protected Overrides ReadOnly Property HelpID() As Integer
        Get
            Return 90
        End Get
    End Property

    ''' <summary>
    ''' Initializes the tee from upstream conditions. It walks upstream to a suitable block, or asks
    ''' the user to pick one if none is found. It copies the inlet stream's F and p into In_F and
    ''' seeds both of this block's flashes from that block's flash. It then runs an Initialization
    ''' run, sets Initialize to "No" and runs again. Errors raised before the runs go to vbhandler.
    ''' </summary>
    Private Sub cmdinitial_Click() Handles cmdinitial.Click

        'Initialize the TeeSplitter--using the 
        'ADPtools routine to find upstream pressures. 
        Dim Initflash2, thestream, streams, pstream As Object
        Dim nstep, npts As Short
        Dim found As Object
        Dim oblk, oupblk As Object
        Dim prevblock, findstr, flashtype As String
        Dim findup As Short
        Dim single_phase As Boolean
        Dim feed As New formUpstreamBlockName
        Dim firstOutlet, secondOutlet As Object

        On Error GoTo vbhandler

        firstOutlet = Nothing
        secondOutlet = Nothing
        ''initialize

        If (ControlContext.Application.Simulation.Degrees <> 0) Then
            'diagnosed a fail due to not an accurate spec.  Show failwarning in special label and exit
            lblrunstat.ForeColor = System.Drawing.Color.Yellow
            lblrunstat.Text = "Simulation not square"
            Exit Sub
        End If

        lblrunstat.ForeColor = System.Drawing.Color.Black
        lblrunstat.Text = "Initializing..."
        ' Forces the label to repaint now; otherwise the status text would not show until the long
        ' walk and runs finish.
        lblrunstat.Refresh()

        oblk = ControlContext
        ' A top-level block's path is either its bare name or BLOCKS("name"), and its streams come
        ' from the flowsheet. Any other path means the block sits inside a hierarchy block, whose
        ' streams must be searched instead.
        prevblock = oblk.getpath
        Dim prevblocknamecheckstr As String = "BLOCKS(" & Chr(34) & oblk.Name & Chr(34) & ")"
        Dim GotPath As Boolean
        If (StrComp(prevblock, oblk.Name, vbTextCompare) = 0) Then
            GotPath = False
        Else
            If (StrComp(prevblock, prevblocknamecheckstr, vbTextCompare) = 0) Then
                GotPath = False
            Else
                GotPath = True
                ' Strips the last path segment to get the enclosing block. For example, "H1.B2"
                ' gives findup = 3 and Substring(0, 2) = "H1", which is then resolved on the
                ' flowsheet.
                findup = InStrRev(prevblock, ".")
                findstr = prevblock.Substring(0, findup - 1)
                oupblk = ControlContext.activedocument.Flowsheet.resolve(findstr)
            End If
        End If

        nstep = 0
        found = False

        ' Each pass finds the stream that feeds oblk and then steps to the block at that stream's
        ' inlet. The walk stops once a usable block is found, a boundary stream is reached, or 100
        ' steps have been taken.
        Do
            If (GotPath = True) Then
                streams = oupblk.Streams
            Else
                streams = ControlContext.activedocument.Flowsheet.Streams
            End If
            ' Exit For keeps thestream pointing at the stream whose outlet port belongs to oblk,
            ' that is, the stream feeding the current block.
            For Each thestream In streams
                If (thestream.outputConnected <> 0) Then
                    If (oblk.Name = thestream.OutputblockPort.Parent.Name) Then
                        Exit For
                    End If
                End If
            Next

            ''if done--exit for, if not--set current block as computed instream block
            If (oblk.Name = ControlContext.Name) Then 'if look for flash from a stream entering FINbstream block
                pstream = thestream
            End If

            ' A stream with no inlet block ends the walk with found still False. That leads to
            ' the upstream-block prompt.
            If (thestream.inputconnected = 0) Then
                oblk = thestream
                Exit Do
            End If

            ' Steps one block upstream; nstep counts these steps toward the 100-step limit.
            oblk = thestream.InputblockPort.Parent

            nstep = nstep + 1

            Select Case LCase(oblk.TypeName)
                Case "rcstr", "psv", "psv2", "pipe2", "pipe3", "burstingdisk", "expansion", "orifice", "deltap", "tvalve", "flash2", "flash3", "mixer", "rcstr2", "rcstr3", "teemixer", "teesplitter", "valve"
                    ' A known unit block is accepted if its own phase setting text is longer than
                    ' 11 characters, or if this panel's phase text is 11 characters or fewer. For
                    ' example, "Vapor-Liquid" has 12 characters and counts as long. Block types
                    ' not listed here leave found unchanged, so the walk continues past them.
                    found = Len(oblk.ValidPhases.Value) > 11 Or Len(cbovalidphases.Text) <= 11
                Case "radfrac", "petrofrac"
                    'special flash case
                    found = True
                ' Reaching a stream block leaves found False, so the user is asked to pick the
                ' upstream block.
                Case "materialstream", "polymerstream"
                    Exit Do
            End Select

        Loop Until found Or nstep = 100

        ' If no block was accepted, the user picks the upstream block in a dialog; cancelling ends
        ' the routine with a red status message.
        If (found = False) Then
            feed.ControlContext = ControlContext
            feed.ShowDialog()
            If feed.bCancel Then
                lblrunstat.Text = "Unable to locate upstream block for initialization"
                lblrunstat.ForeColor = System.Drawing.Color.Red
                Exit Sub
            End If
            oblk = feed.Block
            found = True
        End If

        If (nstep = 100 And found = False) Then 'unknown flowsheet structure
            VBUtils_class.ADMsgBox("Unknown FLOWSHEET structure", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Seeds the tee's inlet flow and pressure from the stream found on the first pass of the
        ' walk.
        ControlContext.In_F.F.Value = pstream.F.Value
        ControlContext.In_F.p.Value = pstream.p.Value

        'Look for the downstream FIN stream
        If (GotPath) Then
            streams = oupblk.Streams
        Else
            streams = ControlContext.activedocument.Flowsheet.Streams
        End If

        ' Collects the first two streams leaving this block as its two outlets and stops searching
        ' once the second is found.
        For Each thestream In streams
            If (thestream.inputconnected <> 0) Then
                If (ControlContext.Name = thestream.InputblockPort.Parent.Name) Then ''look for upstream block of the newstream
                    If firstOutlet Is Nothing Then
                        firstOutlet = thestream
                    Else
                        secondOutlet = thestream
                        Exit For
                    End If
                End If
            End If
        Next

        ''''WARN IF TEE IS NOT LOOKING FORWARD AFTER SPLITTER

        If firstOutlet.outputConnected Or secondOutlet.outputConnected Then
            Dim reply As Short
            ' If either outlet connects on to another block, the tee is not at the end of its
            ' line, and the user must confirm before continuing; answering No clears the status
            ' and stops.
            reply = VBUtils_class.ADMsgBox("Warning: Block is not last in line" & vbCr & "Continue with run?", MsgBoxStyle.YesNo)
            If reply = MsgBoxResult.No Then
                lblrunstat.Text = ""
                Exit Sub
            End If
        End If


        'Now, Initflash

        If (Len(cbovalidphases.Text) > 11) Then
            ' Flash seeding only happens when this panel's phase text is longer than 11
            ' characters. The source flash depends on the upstream block's type and mode, and on
            ' its own phase setting. single_phase is set False for the two-phase flash sources and
            ' True for the three-phase ones.
            Select Case LCase(oblk.TypeName)
                Case "rcstr", "materialstream", "deltap", "rcstr2", "rcstr3", "polymerstream"
                    ''prod has to be necc in one block only since feed is a pset block of PSV or instream block
                    If (oblk.ValidPhases.Value = "Vapor-Liquid") Then
                        Initflash2 = oblk.pflash2(1)
                        single_phase = False
                    Else
                        Initflash2 = oblk.pflash3(1)
                        single_phase = True
                    End If

                Case "flash2", "mixer"
                    If (oblk.ValidPhases.Value = "Vapor-Liquid") Then

                        If (oblk.mode.Value = "Dynamic") Then
                            Initflash2 = oblk.pflash2_dyn(1)
                        Else
                            Initflash2 = oblk.pflash2_instant(1)
                        End If

                        single_phase = False
                    Else
                        If (oblk.ValidPhases.Value = "Vapor-Liquid-Liquid") Then

                            If (oblk.mode.Value = "Dynamic") Then
                                Initflash2 = oblk.pflash3_dyn(1)
                            Else
                                Initflash2 = oblk.pflash3_instant(1)
                            End If
                            single_phase = True
                        End If
                    End If


                Case "teesplitter", "teemixer"
                    ''prod has to be necc in one block only since feed is a pset block of PSV or instream block
                    If (oblk.ValidPhases.Value = "Vapor-Liquid") Then
                        Initflash2 = oblk.pflash2(1)
                        single_phase = False
                    Else
                        If (oblk.ValidPhases.Value = "Vapor-Liquid-Liquid") Then
                            Initflash2 = oblk.pflash3(1)
                            single_phase = True
                        End If
                    End If

                Case "flash3"
                    If (oblk.mode.Value = "Dynamic") Then
                        Initflash2 = oblk.pflash3_dyn(1)
                    Else
                        Initflash2 = oblk.pflash3_instant(1)
                    End If
                    single_phase = True
                Case "radfrac"
                    If (oblk.CondenserPresent.Value = "Yes") Then
                        ' For column blocks with a condenser, stage 2 supplies the flash; without
                        ' a condenser, stage 1 supplies it.
                        If (oblk.stage(2).ValidPhases.Value = "Vapor-Liquid") Then
                            Initflash2 = oblk.stage(2).pflash2(1)
                            single_phase = False
                        Else
                            If (oblk.stage(2).ValidPhases.Value = "Vapor-Liquid-Liquid") Then
                                Initflash2 = oblk.stage(2).pflash3(1)
                                single_phase = True
                            End If
                        End If
                    Else
                        If (oblk.stage(1).ValidPhases.Value = "Vapor-Liquid") Then
                            Initflash2 = oblk.stage(1).pflash2(1)
                            single_phase = False
                        Else
                            If (oblk.stage(1).ValidPhases.Value = "Vapor-Liquid-Liquid") Then
                                Initflash2 = oblk.stage(1).pflash3(1)
                                single_phase = True
                            End If
                        End If
                    End If
                Case "petrofrac"
                    If (oblk.CondenserPresent.Value = "Yes") Then
                        If (oblk.stage(2).ValidPhases.Value = "Vapor-Liquid") Then
                            Initflash2 = oblk.stage(2).pflash2(1)
                            single_phase = False
                        Else
                            If (oblk.stage(2).ValidPhases.Value = "Vapor-Liquid-Liquid") Then
                                Initflash2 = oblk.stage(2).pflash3(1)
                                single_phase = True
                            End If
                        End If
                    Else
                        If (oblk.stage(1).ValidPhases.Value = "Vapor-Liquid") Then
                            Initflash2 = oblk.stage(1).pflash2(1)
                            single_phase = False
                        Else
                            If (oblk.stage(1).ValidPhases.Value = "Vapor-Liquid-Liquid") Then
                                Initflash2 = oblk.stage(1).pflash3(1)
                                single_phase = True
                            End If
                        End If
                    End If

                Case "psv", "psv2", "orifice", "burstingdisk", "tvalve", "expansion", "valve"
                    If (oblk.ValidPhases.Value = "Vapor-Liquid") Then
                        Initflash2 = oblk.pflash2(1)
                        single_phase = False
                    Else
                        Initflash2 = oblk.pflash3(1)
                        single_phase = True
                    End If

                Case "pipe2"

                    ' Pipe flashes are indexed by point, and npts selects the last point along the
                    ' pipe as the source.
                    npts = Int(oblk.npts.Value)

                    If (oblk.ValidPhases.Value = "Vapor-Liquid") Then

                        Initflash2 = oblk.pint(1).pflash2_(npts)
                        single_phase = False
                    Else

                        Initflash2 = oblk.pint(1).pflash3_(npts)
                        single_phase = True
                    End If


                Case "pipe3"
                    ''prod has to be necc in one block only since feed is a pset block of PSV or instream block

                    flashtype = LCase(oblk.pipmeth.Value)
                    ' For pipe3, the "integrate" method takes its flash from the pint point array,
                    ' while every other method uses pcdp(1).
                    Select Case flashtype
                        Case "integrate"
                            npts = Int(oblk.npts.Value)
                            If (oblk.ValidPhases.Value = "Vapor-Liquid") Then
                                Initflash2 = oblk.pint(1).pflash2(npts)
                                single_phase = False
                            Else
                                Initflash2 = oblk.pint(1).pflash3(npts)
                                single_phase = True
                            End If
                        Case Else
                            If oblk.ValidPhases.Value = "Vapor-Liquid" Then
                                Initflash2 = oblk.pcdp(1).pflash2o(1)
                                single_phase = False
                            Else
                                Initflash2 = oblk.pcdp(1).pflash3o(1)
                                single_phase = True
                            End If
                    End Select
            End Select

            ' Both of this block's flashes, the main one and the leg one, are seeded from the same
            ' source. The True/False argument follows whether this panel's phase text is exactly
            ' "Vapor-Liquid".
            If cbovalidphases.Text = "Vapor-Liquid" Then
                Call Utils.Init_Flash(ControlContext.pflash2(1), Initflash2, False, single_phase)
                Call Utils.Init_Flash(ControlContext.pflash2leg(1), Initflash2, False, single_phase)
            Else
                Call Utils.Init_Flash(ControlContext.pflash3(1), Initflash2, True, single_phase)
                Call Utils.Init_Flash(ControlContext.pflash3leg(1), Initflash2, True, single_phase)
            End If
        End If

        'Do init run here
        lblrunstat.ForeColor = System.Drawing.Color.Black
        lblrunstat.Text = "Running..."

        ' The degrees check is repeated because seeding the flashes and In_F may change the
        ' specification count.
        If ControlContext.Application.Simulation.Degrees <> 0 Then
            'diagnosed a fail due to not an accurate spec.  Show failwarning in special label and exit
            lblrunstat.ForeColor = System.Drawing.Color.Yellow
            lblrunstat.Text = "Simulation not square after spec changes"
            ControlContext.Application.Msg("Simulation not square")
            Exit Sub
        End If


        ' From here on, errors no longer jump to vbhandler; the outcome of each run is judged only
        ' by Simulation.Successful.
        On Error Resume Next
        ControlContext.Application.Simulation.RunMode = "Initialization"

        ' The first run uses the Initialization run mode; a failure stops the routine before
        ' Initialize is changed.
        ControlContext.Application.Simulation.Run(True)

        If ControlContext.Application.Simulation.Successful = 0 Then
            lblrunstat.Text = "Initialization run failed"
            lblrunstat.ForeColor = System.Drawing.Color.Red
            Exit Sub
        Else
            lblrunstat.ForeColor = System.Drawing.Color.Black
            lblrunstat.Text = "Initialization run succeeded"
        End If

        ' With Initialize set to "No", the second run starts from the results of the first; only
        ' if it succeeds are the control values refreshed.
        ControlContext.Initialize.Value = "No"
        ControlContext.Application.Simulation.Run(True)


        If ControlContext.Application.Simulation.Successful = 0 Then
            lblrunstat.Text = "Initialization run failed"
            lblrunstat.ForeColor = System.Drawing.Color.Red
            Exit Sub
        Else
            lblrunstat.ForeColor = System.Drawing.Color.Black
            lblrunstat.Text = "Initialization run succeeded"
        End If
        Update_values()


        Exit Sub

vbhandler:
        ' Shows the error description only when an error is actually pending, then ends the
        ' routine.
        If Err.Number <> 0 Then
            VBUtils_class.ADMsgBox("Error occured when setting-up the TeeSplitter" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End If

    End Sub

    Private Sub txtdiameter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdiameter.KeyPress
        ' The diameter box validates keystrokes against the block's diam variable, using the unit
        ' currently chosen in cbodiamuom.
        Utils.Numbox_key(txtdiameter, ControlContext.Resolve("diam"), e, cbodiamuom.Text)
    End Sub

    Private Sub txtdiameter_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdiameter.LostFocus
        ' On leaving the box, the typed value is checked and written to diam in the combo's unit.
        Utils.Numbox_CheckandSet(txtdiameter, ControlContext.Resolve("diam"), cbodiamuom.Text)
    End Sub

    Private Sub txtkhead_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkhead.KeyPress
        ' khead has no unit combo, so its value is always entered and shown in "CurrentUnits".
        Utils.Numbox_key(txtkhead, ControlContext.Resolve("khead"), e, "CurrentUnits")
    End Sub

    Private Sub txtkhead_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtkhead.LostFocus
        Utils.Numbox_CheckandSet(txtkhead, ControlContext.Resolve("khead"), "CurrentUnits")
    End Sub

    Private Sub txtkheadrev_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkheadrev.KeyPress
        Utils.Numbox_key(txtkheadrev, ControlContext.Resolve("kheadrev"), e, "CurrentUnits")
    End Sub

    Private Sub txtkheadrev_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtkheadrev.LostFocus
        Utils.Numbox_CheckandSet(txtkheadrev, ControlContext.Resolve("kheadrev"), "CurrentUnits")
    End Sub

    Private Sub txtsplitleg_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsplitleg.KeyPress
        ' The leg split fraction is the sf array element with index "leg", handled in
        ' "CurrentUnits" like the head coefficients.
        Utils.Numbox_key(txtsplitleg, ControlContext.sf("leg"), e, "CurrentUnits")
    End Sub

    Private Sub txtsplitleg_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsplitleg.LostFocus
        Utils.Numbox_CheckandSet(txtsplitleg, ControlContext.sf("leg"), "CurrentUnits")
    End Sub

    Protected Overrides Sub UserControl_Show()

        ' Exit if being called from page configure form
        If ControlContext Is Nothing Then Exit Sub

        ' Exit if being called from OnGetInfo with no block
        If ControlContext.GetPath = "" Then
            Exit Sub
        End If

        ' Create an instance of the utilities class
        Utils = New VBUtils_class

        ' Connect utilities to the active control context
        Utils.ControlContext = ControlContext

        ' Set the textbox flag
        Utils.IsTabbed = False

        ' Set editing flag
        Utils.Editing = False


        ' Set the window caption, uses the OCX to set the parent window for dialogs
        If Not blSized Then
            'Set the form caption
            VBConstants.SetWindowText(Utils.GetOCXWhWnd(CInt(Handle)), "TeeSplitter Configure : " + ControlContext.name)
            ' Once the caption has been set, later shows skip this block, while everything after
            ' it still runs on each show.
            blSized = True
        End If

        ' set the number format
        Utils.numform = "#0.0######"

        ' Each show builds a fresh Utils and reloads the whole form from the block.
        Init_Form()

    End Sub

    Private Sub Init_Form()

        ' compset is filled before the combo boxes are initialized from the block's ComponentList
        ' and ValidPhases.
        Utils.compset = ControlContext.ComponentList.Components
        Utils.InitCbo(cbocomponentlist, ControlContext.ComponentList)
        Utils.InitCbo(cbovalidphases, ControlContext.ValidPhases)

        ' Load the uom cbos and set the on screen edit values using the Flush property
        Utils.InitCboUOM(cbodiamuom, ControlContext.diam)

        ' Runs after the unit combo has been filled, because Update_values reads the diameter in
        ' the unit named by cbodiamuom.Text.
        Update_values()
    End Sub

    Private Sub Update_values()

        cbocomponentlist.Text = ControlContext.ComponentList.Value
        cbovalidphases.Text = ControlContext.ValidPhases.Value

        ' Diameter is read in the unit shown in the combo; the other numbers are read in
        ' "CurrentUnits".
        txtdiameter.Text = VBUtils_class.FormatAsString(ControlContext.diam.Value(cbodiamuom.Text), Utils.numform)

        txtkhead.Text = VBUtils_class.FormatAsString(ControlContext.khead.Value("CurrentUnits"), Utils.numform)
        txtkheadrev.Text = VBUtils_class.FormatAsString(ControlContext.kheadrev.Value("CurrentUnits"), Utils.numform)

        ' The reverse head coefficient can only be edited while the flowsheet's global
        ' reverse-flow flag is True.
        If (oFlow.Global.globalRFlow.Value = True) Then
            txtkheadrev.Enabled = True
            lblkheadrev.Enabled = True

        Else
            txtkheadrev.Enabled = False
            lblkheadrev.Enabled = False
        End If

        txtsplitleg.Text = VBUtils_class.FormatAsString(ControlContext.sf("leg").Value("CurrentUnits"), Utils.numform)

        ' When Pdriven is True, the split fraction box and its label are disabled.
        If (ControlContext.Pdriven.Value = True) Then
            txtsplitleg.Enabled = False 'split fraction if using pipeflow 
            lblsplitleg.Enabled = False 'ignores split fraction; uses upstream pressure instead
        Else
            txtsplitleg.Enabled = True
            lblsplitleg.Enabled = True
        End If


    End Sub

    Private Sub FrmMain_DblClick() Handles FrmMain.DoubleClick
        ' Double-clicking the form reloads the combo lists and all displayed values from the
        ' block.
        Init_Form()
    End Sub

    Private Sub lblrunstat_Click() Handles lblrunstat.Click
        ' Clicking the status label re-reads the block's values into the controls without running
        ' anything.
        Update_values()
    End Sub

End Class
