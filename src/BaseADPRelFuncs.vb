' Finds a block whose flash results can seed the panel's block, primes the panel's block from it,
' and runs the simulation twice. The walk alternates between two steps: finding the stream that
' enters the current block, and moving to the block that feeds that stream. Each pass therefore
' moves one block upstream. On the first pass the walk also records the panel block's own inlet
' stream in pstream. When the walk ends without a usable block, the upstream block picker supplies
' one. Flash priming goes through Utils.Init_Flash, which walks the Utils instance's compset, so
' compset must be filled before this runs.
Option Strict Off
Option Explicit On
''' <summary>Routines that the expansion and relief panels share.</summary>
Public Module BaseADPRelFuncs
    ''' <summary>
    ''' Initializes the block: walks upstream through the flowsheet's streams to a block it may take
    ''' flash conditions from (or asks the user for one), copies the feeding stream's flow and
    ''' pressure into In_F, primes the block's pflash2(1) and pflash2o(1) (pflash3(1) and pflash3o(1)
    ''' when its phases are not "Vapor-Liquid"), runs in initialization mode and again with
    ''' Initialize "No", and reports in lblrunstat. wrongDiameters, where given, stops the run when it
    ''' finds the diameters wrong; Update_values shows the block again after the runs.
    ''' </summary>
    Public Sub InitializeBlock(ByVal ControlContext As Object, ByVal cbovalidphases As ComboBox, ByVal lblrunstat As Label, ByVal Utils As DynamicsShared.VBUtils_class, ByVal Update_values As Action, Optional ByVal wrongDiameters As Func(Of Boolean) = Nothing)
        Dim pflash2, sc, s As Object
        Dim cnt As Short
        Dim pstream As Object
        Dim pblockdwn As Object
        Dim reply As Short
        Dim Oblock As Object
        Dim hierarchy As Object
        Dim strCurBkPath, pathvar, blockvar As String
        Dim StrLen As Short
        Dim lliquid As Boolean
        Dim lhierarchy As Boolean

        Dim found As Object
        Dim npt As Short

        Dim upstream_block As New DynamicsShared.formUpstreamBlockName()
        On Error GoTo errhandler

        ' A nonzero Degrees count stops before anything is written, so a simulation that is not
        ' square leaves the block untouched and only the label changes.
        If (ControlContext.Application.Simulation.Degrees <> 0) Then
            lblrunstat.ForeColor = System.Drawing.Color.Yellow
            lblrunstat.Text = "Simulation not square"
            Exit Sub
        Else
            lblrunstat.ForeColor = System.Drawing.Color.Black
            lblrunstat.Text = "Initializing..."
            lblrunstat.Refresh()
        End If

        ' pblockdwn starts at the panel's block and moves one block upstream on each pass of the
        ' loop below.
        pblockdwn = ControlContext
        pathvar = pblockdwn.getpath
        blockvar = "BLOCKS(" & Chr(34) & pblockdwn.Name & Chr(34) & ")"
        ' The block counts as top level when its path is its bare name or BLOCKS("name"). Any
        ' other path is taken as nested, and the hierarchy named before the last dot supplies the
        ' Streams to search.
        If StrComp(pathvar, pblockdwn.Name, vbTextCompare) = 0 Then
            lhierarchy = False
        Else
            If StrComp(pathvar, blockvar, vbTextCompare) = 0 Then
                lhierarchy = False
            Else

                lhierarchy = True
                ' InStrRev is 1-based, so taking StrLen - 1 characters stops just before the last
                ' dot. For example, in H1.BLOCKS("V1") the dot is at position 3, which leaves
                ' "H1".
                StrLen = InStrRev(pathvar, ".")
                strCurBkPath = pathvar.ToString.Substring(0, StrLen - 1)
                hierarchy = ControlContext.activedocument.Flowsheet.resolve(strCurBkPath)
            End If
        End If
        cnt = 0
        found = False
        ' cnt counts upstream steps and ends the loop at 100, whatever the flowsheet looks like.
        Do

            If lhierarchy Then
                s = hierarchy.Streams
            Else
                s = ControlContext.activedocument.Flowsheet.Streams
            End If

            ' Picks the first stream whose outlet end is connected to the current block, that is,
            ' a stream flowing into it.
            For Each sc In s
                If sc.outputConnected <> 0 Then
                    If pblockdwn.Name = sc.OutputblockPort.Parent.Name() Then
                        Exit For
                    End If
                End If
            Next sc
            ' Only on the first pass does pblockdwn still carry the panel block's name, so pstream
            ' is the stream feeding the panel's block itself.
            If pblockdwn.Name = ControlContext.Name Then
                pstream = sc
            End If
            ' A stream whose inlet end is not connected is a feed. The walk stops there with
            ' pblockdwn set to the stream and found still False.
            If sc.inputconnected = 0 Then
                pblockdwn = sc
                Exit Do
            End If

            ' Steps upstream to the block that the found stream leaves.
            pblockdwn = sc.InputblockPort.Parent

            cnt = cnt + 1
            Select Case LCase(pblockdwn.TypeName)
                Case "rcstr", "psv", "psv2", "pipe2", "pipe3", "burstingdisk", "expansion", "orifice", "deltap", "tvalve", "flash2", "flash3", "mixer", "valve", "rcstr2", "rcstr3", "teemixer", "teesplitter"
                    ' found is True when the upstream block's phase text is longer than 11
                    ' characters, as "Vapor-Liquid" (12) and "Vapor-Liquid-Liquid" (19) are. It is
                    ' also True when the panel's own combo text is 11 characters or shorter.
                    ' Otherwise the walk goes on upstream.
                    found = Len(pblockdwn.ValidPhases.Value) > 11 Or Len(cbovalidphases.Text) <= 11
                Case "radfrac", "petrofrac"
                    ' Column blocks are accepted whatever their phases.
                    found = True
                ' Leaving here keeps found False, which sends the user to the upstream block picker.
                Case "materialstream", "polymerstream"
                    '*** Reached beginning of flowsheet. Ask user for substream.
                    Exit Do
            End Select
        Loop Until found Or cnt = 100
        ' Reached when the walk hits a feed stream, reaches 100 steps, or meets only types not
        ' listed above. Cancelling the picker leaves the block's values unchanged.
        If found = False Then
            upstream_block.ControlContext = ControlContext
            upstream_block.ShowDialog()
            If upstream_block.bCancel Then
                lblrunstat.Text = "Unable to locate upstream block for initialization"
                lblrunstat.ForeColor = Color.Red
                Return
            End If
            ' The picked block's TypeName then decides, below, which of its flashes is copied.
            pblockdwn = upstream_block.Block
            found = True

        End If
        If cnt = 100 And found = False Then
            Call DynamicsShared.VBUtils_class.ADMsgBox("Unknown FLOWSHEET structure", MsgBoxStyle.Information, Nothing)
            Exit Sub
        End If

        '*** Set the upstream boundary conditions.

        ControlContext.In_F.F.Value = pstream.F.Value
        ' In_F takes flow and pressure from the panel block's inlet stream, not from the block
        ' chosen for the flash values.
        ControlContext.In_F.p.Value = pstream.p.Value


        If lhierarchy Then
            s = hierarchy.Streams
        Else
            s = ControlContext.activedocument.Flowsheet.Streams
        End If
        ' Takes the first stream whose inlet end is attached to the panel's block, that is, its
        ' outlet stream.
        For Each sc In s
            If sc.inputconnected <> 0 Then
                If ControlContext.Name = sc.InputblockPort.Parent.Name Then
                    Oblock = sc
                    Exit For
                End If
            End If
        Next sc
        ' An outlet stream that feeds another block means this block is not at the end of the
        ' line. A reply of No cancels the run.
        If Oblock.outputConnected Then
            ' ADMsgBox hands back the MsgBoxResult, held here in a Short and compared with No.
            reply = DynamicsShared.VBUtils_class.ADMsgBox("Warning: Block is not last in line" & vbCr & "Continue with run?", MsgBoxStyle.YesNo, Nothing)
            If reply = MsgBoxResult.No Then
                lblrunstat.Text = ""
                Exit Sub
            End If
        End If

        ' Priming happens only when the panel's phase text contains "-Liquid"; any other text goes
        ' straight to the runs. lliquid records whether the chosen source flash is three-phase, so
        ' Init_Flash copies lf2 and x2 only when both sides have them.
        If cbovalidphases.Text.Contains("-Liquid") Then
            Select Case LCase(pblockdwn.TypeName)
                Case "rcstr", "materialstream", "deltap", "rcstr2", "rcstr3", "polymerstream"
                    If pblockdwn.ValidPhases.Value = "Vapor-Liquid" Then
                        pflash2 = pblockdwn.pflash2(1)
                        lliquid = False
                    Else
                        pflash2 = pblockdwn.pflash3(1)
                        lliquid = True
                    End If
                Case "flash2", "flash3", "mixer"
                    ' These types keep separate dynamic and instant flash arrays, chosen by mode.
                    ' A phase value other than the two named leaves pflash2 unset.
                    If pblockdwn.mode.Value = "Dynamic" Then
                        If pblockdwn.ValidPhases.Value = "Vapor-Liquid" Then
                            pflash2 = pblockdwn.pflash2_dyn(1)
                            lliquid = False
                        ElseIf pblockdwn.ValidPhases.Value = "Vapor-Liquid-Liquid" Then
                            pflash2 = pblockdwn.pflash3_dyn(1)
                            lliquid = True
                        End If
                    Else
                        If pblockdwn.ValidPhases.Value = "Vapor-Liquid" Then
                            pflash2 = pblockdwn.pflash2_instant(1)
                            lliquid = False
                        ElseIf pblockdwn.ValidPhases.Value = "Vapor-Liquid-Liquid" Then
                            pflash2 = pblockdwn.pflash3_instant(1)
                            lliquid = True
                        End If
                    End If
                Case "radfrac"
                    ' Stage 2 is read when CondenserPresent is "Yes", and stage 1 otherwise. The
                    ' petrofrac branch below repeats this rule.
                    If pblockdwn.CondenserPresent.Value = "Yes" Then
                        If (pblockdwn.stage(2).ValidPhases.Value = "Vapor-Liquid") Then
                            pflash2 = pblockdwn.stage(2).pflash2(1)
                            lliquid = False
                        ElseIf (pblockdwn.stage(2).ValidPhases.Value) = "Vapor-Liquid-Liquid" Then
                            pflash2 = pblockdwn.stage(2).pflash3(1)
                            lliquid = True
                        End If
                    Else
                        If (pblockdwn.stage(1).ValidPhases.Value = "Vapor-Liquid") Then
                            pflash2 = pblockdwn.stage(1).pflash2(1)
                            lliquid = False
                        ElseIf (pblockdwn.stage(1).ValidPhases.Value) = "Vapor-Liquid-Liquid" Then
                            pflash2 = pblockdwn.stage(1).pflash3(1)
                            lliquid = True
                        End If
                    End If
                Case "petrofrac"
                    If pblockdwn.CondenserPresent.Value = "Yes" Then
                        If (pblockdwn.stage(2).ValidPhases.Value = "Vapor-Liquid") Then
                            pflash2 = pblockdwn.stage(2).pflash2(1)
                            lliquid = False
                        ElseIf (pblockdwn.stage(2).ValidPhases.Value) = "Vapor-Liquid-Liquid" Then
                            pflash2 = pblockdwn.stage(2).pflash3(1)
                            lliquid = True
                        End If
                    Else
                        If (pblockdwn.stage(1).ValidPhases.Value = "Vapor-Liquid") Then
                            pflash2 = pblockdwn.stage(1).pflash2(1)
                            lliquid = False
                        ElseIf (pblockdwn.stage(1).ValidPhases.Value) = "Vapor-Liquid-Liquid" Then
                            pflash2 = pblockdwn.stage(1).pflash3(1)
                            lliquid = True
                        End If
                    End If
                Case "teesplitter", "teemixer"
                    If (pblockdwn.ValidPhases.Value = "Vapor-Liquid") Then
                        pflash2 = pblockdwn.pflash2(1)
                        lliquid = False
                    ElseIf (pblockdwn.ValidPhases.Value = "Vapor-Liquid-Liquid") Then
                        pflash2 = pblockdwn.pflash3(1)
                        lliquid = True
                    End If
                Case "psv", "psv2", "orifice", "burstingdisk", "tvalve", "expansion", "valve"
                    If (pblockdwn.ValidPhases.Value = "Vapor-Liquid") Then
                        pflash2 = pblockdwn.pflash2o(1)
                        lliquid = False
                    Else
                        pflash2 = pblockdwn.pflash3o(1)
                        lliquid = True
                    End If
                Case "pipe2"
                    ' npts, truncated by Int, indexes pint(1)'s flash array. pipe2 names its
                    ' arrays pflash2_ and pflash3_.
                    npt = Int(pblockdwn.npts.Value)
                    If (pblockdwn.ValidPhases.Value = "Vapor-Liquid") Then
                        pflash2 = pblockdwn.pint(1).pflash2_(npt)
                        lliquid = False
                    Else
                        pflash2 = pblockdwn.pint(1).pflash3_(npt)
                        lliquid = True
                    End If
                Case "pipe3"
                    ' With pipmeth "integrate" the flash comes from pint(1) at index npts. Any
                    ' other method reads pcdp(1)'s pflash2o(1) or pflash3o(1).
                    Select Case LCase(pblockdwn.pipmeth.Value)
                        Case "integrate"
                            npt = Int(pblockdwn.npts.Value)
                            If (pblockdwn.ValidPhases.Value = "Vapor-Liquid") Then
                                pflash2 = pblockdwn.pint(1).pflash2(npt)
                                lliquid = False
                            Else
                                pflash2 = pblockdwn.pint(1).pflash3(npt)
                                lliquid = True
                            End If
                        Case Else
                            If (pblockdwn.ValidPhases.Value = "Vapor-Liquid") Then
                                pflash2 = pblockdwn.pcdp(1).pflash2o(1)
                                lliquid = False
                            Else
                                pflash2 = pblockdwn.pcdp(1).pflash3o(1)
                                lliquid = True
                            End If
                    End Select
            End Select

            ' Both the block's plain and "o" flash receive the same source values. The third
            ' argument tells Init_Flash whether the target is three-phase.
            If cbovalidphases.Text = "Vapor-Liquid" Then

                Call Utils.Init_Flash(ControlContext.pflash2(1), pflash2, False, lliquid)
                Call Utils.Init_Flash(ControlContext.pflash2o(1), pflash2, False, lliquid)
            Else
                Call Utils.Init_Flash(ControlContext.pflash3(1), pflash2, True, lliquid)
                Call Utils.Init_Flash(ControlContext.pflash3o(1), pflash2, True, lliquid)
            End If
        End If


        ' From here on, errors no longer reach errhandler; a failing host call is skipped and the
        ' next line runs.
        On Error Resume Next
        '*** Switch to initialization mode.


        ControlContext.Initialize.Value = "Yes"

        lblrunstat.ForeColor = System.Drawing.Color.Black
        lblrunstat.Text = "Running..."
        ' Squareness is checked again now that In_F and the flash values have been written.
        ' Failing the check jumps to note1, which resets Initialize.
        If ControlContext.Application.Simulation.Degrees <> 0 Then
            lblrunstat.ForeColor = System.Drawing.Color.Yellow
            lblrunstat.Text = "Simulation not square after spec changes"
            ControlContext.Application.Msg("Simulation not square")
            GoTo note1
        End If

        ' wrongDiameters is consulted only after the square check. A True result skips both runs.
        If wrongDiameters IsNot Nothing AndAlso wrongDiameters() Then
            lblrunstat.Text = "Wrong diameter specification"
            lblrunstat.ForeColor = System.Drawing.Color.Red
            GoTo note1
        End If

        ' The first run goes with Initialize "Yes". The second keeps RunMode "Initialization" but
        ' runs with Initialize "No".
        ControlContext.Application.Simulation.RunMode = "Initialization"
        ControlContext.Application.Simulation.Run(True)
        If ControlContext.Application.Simulation.Successful = 0 Then
            lblrunstat.Text = "Initialization run failed"
            lblrunstat.ForeColor = System.Drawing.Color.Red
        Else
            lblrunstat.ForeColor = System.Drawing.Color.Black
            lblrunstat.Text = "Initialization run succeeded"
        End If
        ' The second run's status overwrites the first's, so the label shows only the later
        ' result.
        ControlContext.Initialize.Value = "No"
        lblrunstat.ForeColor = System.Drawing.Color.Black
        lblrunstat.Text = "Running..."

        ControlContext.Application.Simulation.Run(True)

        If ControlContext.Application.Simulation.Successful = 0 Then
            lblrunstat.Text = "Initialization run failed"
            lblrunstat.ForeColor = System.Drawing.Color.Red
        Else
            lblrunstat.ForeColor = System.Drawing.Color.Black
            lblrunstat.Text = "Initialization run succeeded"
        End If

        ' Called only when both runs were reached, not on the jumps to note1.
        Call Update_values()
note1:

        ' Every path after On Error Resume Next, normal or jumped, passes here, so Initialize ends
        ' "No".
        ControlContext.Initialize.Value = "No"
        Exit Sub
errhandler:
        ' Only errors raised before On Error Resume Next land here: during the walk, the boundary
        ' copy or the priming. The message names the block's type.
        If Err.Number Then
            Call DynamicsShared.VBUtils_class.ADMsgBox("Error occured when setting-up the " & ControlContext.TypeName & vbCrLf & Err.Description, MsgBoxStyle.Critical, Nothing)
        End If

    End Sub
End Module
