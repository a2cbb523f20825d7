Option Strict Off
Option Explicit On

Imports DynamicsShared

Partial Public Class PSVConf
	Inherits DynamicsShared.UserControlBase

    Private Sub chkliqVisc_Click() Handles chkLiqVisc.CheckedChanged
        If chkLiqVisc.Checked = True Then
            ' The setting is stored as the text "Yes" or "No", and the A and B entry boxes follow
            ' it.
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
            ' The setting is stored as the text "Yes" or "No", and the vapour entry box follows
            ' it.
            ControlContext.propuser_Vapvisc.Value = "Yes"
            txtVapVisc.Enabled = True
            lblVapVisc.Enabled = True
        Else
            ControlContext.propuser_Vapvisc.Value = "No"
            txtVapVisc.Enabled = False
            lblVapVisc.Enabled = False
        End If
    End Sub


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
        ' Redraw after the entry boxes are hidden, so the graph reflects any values just entered.
        Graph_update()
    End Sub

    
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

        ' When dontdoit is True, validation is skipped and the graph view is shown.
        If dontdoit = False Then
            OK = True
            ' grid to check in ultragrid
            With UltraGrid_Grdusrtab
                ' With fewer than two rows nothing is checked, and the view switches to the graph.
                If (.Rows.Count >= 2) Then
                    For i = 1 To (.Rows.Count - 2)
                        ' Adjacent rows must not fall in either column, so equal values pass. For
                        ' example, 50,40 then 45,60 fails because 45 is less than 50. Val reads
                        ' text that does not start with a number as 0.
                        If (Val(.Rows.Item(i).Cells.Item(1).Value) > Val(.Rows.Item(i + 1).Cells.Item(1).Value)) Or (Val(.Rows.Item(i).Cells.Item(2).Value) > Val(.Rows.Item(i + 1).Cells.Item(2).Value)) Then
                            OK = False
                        End If
                    Next

                    ' The endpoint warning only advises and does not clear OK. Once warned is set
                    ' it is never reset here, so it shows at most once.
                    If (Not warned And _
                         ((Val(.Rows.Item(1).Cells.Item(1).Value) <> 0) Or (Val(.Rows.Item(1).Cells.Item(2).Value) <> 0) Or (Val(.Rows.Item(.Rows.Count - 1).Cells.Item(1).Value) <> 100) Or (Val(.Rows.Item(.Rows.Count - 1).Cells.Item(2).Value) <> 100))) Then
                        ' dontdoit stays True while the message box is open, so any call to this
                        ' handler meanwhile skips validation and goes straight to the graph.
                        dontdoit = True
                        VBUtils_class.ADMsgBox("Warning, should start with 0,0 and end with 100,100", MsgBoxStyle.Exclamation)
                        warned = True
                        dontdoit = False
                    End If
                End If
            End With


            ' Bad values send the user back to the edit grid and return early, so GraphChar_update
            ' never draws an invalid table.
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

    Private Sub lblrunstat_Click() Handles lblrunstat.Click
        Update_values()
    End Sub

    Private Sub txtVisA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVisA.KeyPress
        ' Keys are checked against the viscA value in the current units, and the box is checked
        ' and stored again on LostFocus.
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
        ' Errors raised while handling the key are shown in a message box rather than passed up
        ' from the event.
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

    Protected Overrides ReadOnly Property HelpID() As Integer
        Get
            Return 575
        End Get
    End Property

End Class
