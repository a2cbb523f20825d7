' Shows a unit operation's results (inlet and outlet pressure, slip, pressure drop, mass flow and
' vapor mass fraction) and re-reads them from the bound ControlContext on each Timer1 tick.
' UserControl_Show must run first: it checks the context, sets the caption once, caches Model and
' ValidPhases, fills the unit combos and only then enables the timer that depends on them.
' Changing the flow or pressure-drop unit writes back to the context, and opening any unit list
' pauses the refresh.
#Region "Imports Statements"
Option Strict Off
Option Explicit On
Imports DynamicsShared.VBConstants
Imports DynamicsShared.VBUtils_class
#End Region

Partial Public Class GeneralRes
    Inherits DynamicsShared.UserControlBase

#Region "Class Data"
    ''' <summary>
    ''' Only the property-bag load and save touch this field; the ControlContext property reads and
    ''' writes MyBase instead.
    ''' </summary>
    Private m_controlcontext As Object
    ''' <summary>
    ''' Set after the first Show so the window caption is written only once.
    ''' </summary>
    Private blSized As Boolean
    ''' <summary>
    ''' Lower-cased TypeName; the timer uses it to choose which vapor-fraction and molar-mass fields
    ''' to read.
    ''' </summary>
    Private Model As String
    ''' <summary>
    ''' "Vapor-Only" and "Liquid-Only" make the timer show fixed qualities of 1 and 0 instead of
    ''' computing them.
    ''' </summary>
    Private ValidPhases As String
    Private Utils As DynamicsShared.VBUtils_class
#End Region

#Region "Control Context"
    Public Event ControlContextChange()
    Public Overrides Property ControlContext() As Object
        Set(ByVal Value As Object)
            ' The base stores the value before the event is raised, so handlers read the new
            ' context.
            MyBase.ControlContext = Value
            RaiseEvent ControlContextChange()
        End Set
        Get
            ControlContext = MyBase.ControlContext
        End Get
    End Property
    Public ReadOnly Property ATVBPrintStyle() As Object
        Get
            ATVBPrintStyle = Nothing
        End Get
    End Property
#End Region

#Region "Form Control Actions"

    Private Sub cboFlow_Click() Handles cboFlow.SelectedIndexChanged
        ' Any error, such as a missing context, is ignored and the unit stays unchanged.
        On Error GoTo ControlError
        ControlContext.fm.Units = cboFlow.Text
        Exit Sub
ControlError:
        Exit Sub
    End Sub

    Private Sub cboPDrop_Click() Handles cboPDrop.SelectedIndexChanged
        On Error GoTo ControlError
        ControlContext.P_drop.Units = cboPDrop.Text
        Exit Sub
ControlError:
        Exit Sub
    End Sub

#End Region

#Region "Timer1_Timer - Refresh results to screen every 1/4 sec"
    Private Sub Timer1_Timer() Handles Timer1.Tick
        On Error GoTo ControlError

        ' Pressures take the unit shown in cboPressure, but no handler here writes that choice
        ' back to the context as flow and pressure drop do.
        lblPin.Text = FormatAsString(ControlContext.In_F.p.Value(cboPressure.Text), "#0.00")
        lblPout.Text = FormatAsString(ControlContext.Out_P.p.Value(cboPressure.Text), "#0.00")
        lblsin.Text = FormatAsString(ControlContext.In_F.Slip.Value, "#0.0000")
        lblsout.Text = FormatAsString(ControlContext.Out_P.Slip.Value, "#0.0000")
        lbldp.Text = FormatAsString(ControlContext.P_drop.Value(cboPDrop.Text), "#0.0000")
        lblfm.Text = FormatAsString(ControlContext.fm.Value(cboFlow.Text), "#0.000")

        Select Case ValidPhases
            Case "Vapor-Only"
                lblqin.Text = FormatAsString(1, "#0.0000")
                lblqout.Text = FormatAsString(1, "#0.0000")
            Case "Liquid-Only"
                lblqin.Text = FormatAsString(0, "#0.0000")
                lblqout.Text = FormatAsString(0, "#0.0000")
            Case Else
                Select Case Model
                    Case "psv", "psv2", "burstingdisk", "orifice", "tvalve"
                        ' Quality is vapor fraction times vapor molar mass over mixture molar
                        ' mass, e.g. 0.5 × 18 / 24 = 0.3750; models not listed leave both labels
                        ' as they were.
                        lblqin.Text = FormatAsString(ControlContext.vf.Value * ControlContext.mwv.Value / ControlContext.Mw.Value, "#0.0000")
                        lblqout.Text = FormatAsString(ControlContext.vfo.Value * ControlContext.mwvo.Value / ControlContext.Mw.Value, "#0.0000")
                    Case "deltap"
                        ' For deltap the inlet uses the _in fields and the outlet the plain ones,
                        ' unlike the psv group.
                        lblqin.Text = FormatAsString(ControlContext.vf_in.Value * ControlContext.mwv_in.Value / ControlContext.Mw.Value, "#0.0000")
                        lblqout.Text = FormatAsString(ControlContext.vf.Value * ControlContext.mwv.Value / ControlContext.Mw.Value, "#0.0000")
                    Case "expansion"
                        lblqin.Text = FormatAsString(ControlContext.vf.Value * ControlContext.mwv.Value / ControlContext.Mw.Value, "#0.0000")
                        lblqout.Text = FormatAsString(ControlContext.vf_o.Value * ControlContext.mwv_o.Value / ControlContext.Mw.Value, "#0.0000")
                End Select
        End Select

        Exit Sub

ControlError:
        ' Both branches end this tick early, keeping labels set so far; the next tick tries again.
        If Err.Number = 16389 Then
            Exit Sub
        Else
            On Error GoTo 0
            Exit Sub
        End If
    End Sub
#End Region

#Region "User Control Methods"
    Private Sub UserControl_Initialize()
    End Sub

    Private Sub UserControl_ReadProperties(ByRef PropBag As Object)
        m_controlcontext = PropBag.ReadProperty("ControlContext", Nothing)
    End Sub

    Private Sub UserControl_WriteProperties(ByRef PropBag As Object)
        PropBag.WriteProperty("ControlContext", m_controlcontext)
    End Sub

    Protected Overrides Sub UserControl_Show()
        On Error GoTo ControlError
        Dim strText As String
        Dim hWnd As Integer

        ' Leaving here skips enabling Timer1, so no results are refreshed.
        If ControlContext Is Nothing Then Exit Sub
        If ControlContext.GetPath = "" Then Exit Sub

        'Get Utils object
        Utils = New DynamicsShared.VBUtils_class
        Utils.ControlContext = ControlContext

        'Set dialog caption
        If blSized = False Then
            ' Caption takes the form "<TypeName> Results : <name>" on the window found from this
            ' control's handle.
            hWnd = Utils.GetOCXWhWnd(CInt(Me.Handle))
            strText = ControlContext.TypeName & " Results : " & ControlContext.name
            SetWindowText(hWnd, strText)
            blSized = True
        End If

        ' Must be cached before Timer1 is enabled because every tick reads them.
        Model = LCase(ControlContext.TypeName)
        ValidPhases = ControlContext.ValidPhases.Value

        Call Utils.InitCboUOM(cboPressure, ControlContext.In_F.p)
        Call Utils.InitCboUOM(cboPDrop, ControlContext.P_drop)
        Call Utils.InitCboUOM(cboFlow, ControlContext.fm)
        Utils.numform = "#0.0######"

        Timer1.Enabled = True

        Exit Sub
' An error at any step skips the rest, including enabling the timer.
ControlError:

    End Sub

    Private Sub cboPressure_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPressure.DropDown
        ' Each DropDown stop pairs with the matching DropDownClosed start; ticks pause while any
        ' unit list is open.
        Timer1.Stop()
    End Sub

    Private Sub cboPressure_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPressure.DropDownClosed
        Timer1.Start()
    End Sub

    Private Sub cboPDrop_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPDrop.DropDown
        Timer1.Stop()
    End Sub

    Private Sub cboPDrop_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPDrop.DropDownClosed
        Timer1.Start()
    End Sub
    Private Sub cboFlow_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFlow.DropDown
        Timer1.Stop()
    End Sub

    Private Sub cboFlow_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFlow.DropDownClosed
        Timer1.Start()
    End Sub

#End Region

End Class
