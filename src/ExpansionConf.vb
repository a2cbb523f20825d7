' Strict checking is off because ControlContext is typed Object and its members such as
' calcmethod, diam_in and Resolve are reached through late binding.
Option Strict Off
Option Explicit On
<System.Runtime.InteropServices.ProgId("FenneVo38_0.ExpansionConf")> Public Class ExpansionConf
    Inherits DynamicsShared.UserControlBase
    Event ControlContextChange()
    ''' <summary>
    ''' The setter stores the new context in the base class before raising ControlContextChange, so
    ''' handlers read the new value.
    ''' </summary>
    Public Overrides Property ControlContext() As Object
        Get
            ControlContext = MyBase.ControlContext
        End Get
        Set(ByVal Value As Object)
            MyBase.ControlContext = Value
            RaiseEvent ControlContextChange()
        End Set
    End Property
    Public ReadOnly Property ATVBPrintStyle() As Object
        Get

        End Get
    End Property
    Private m_controlcontext As Object
    ''' <summary>
    ''' Stays True once the host window title has been written, so later shows of this control do
    ''' not rename the window again.
    ''' </summary>
    Private blSized As Boolean
    ''' <summary>
    ''' Stays Nothing until UserControl_Show runs with a context that has a non-empty path; the
    ''' event handlers below call into it without checking.
    ''' </summary>
    Private Utils As DynamicsShared.VBUtils_class

    Private Sub CboCalcMethod_Click() Handles CboCalcMethod.SelectedIndexChanged
        ControlContext.calcmethod.Value = CboCalcMethod.Text
    End Sub
    Private Sub cbocomponentlist_Click() Handles cbocomponentlist.SelectedIndexChanged
        ControlContext.ComponentList.Value = cbocomponentlist.Text
    End Sub

    Private Sub FrmMain_DblClick() Handles FrmMain.DoubleClick
        Call Init_Form()
    End Sub

    Private Sub cbodiaminuom_Click() Handles cbodiaminuom.SelectedIndexChanged
        ' Units is assigned before the value is read back, so the box is refreshed after the unit
        ' change has been applied to diam_in.
        ControlContext.diam_in.Units = cbodiaminuom.Text
        txtdiamin.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.diam_in.Value("CurrentUnits"), Utils.numform)
    End Sub
    Private Sub cbodiamoutuom_Click() Handles cbodiamoutuom.SelectedIndexChanged
        ControlContext.diam_out.Units = cbodiamoutuom.Text
        txtdiamout.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.diam_out.Value("CurrentUnits"), Utils.numform)
    End Sub
    Private Sub cbofitmode_Click() Handles cbofitmode.SelectedIndexChanged
        ControlContext.fittingmode.Value = cbofitmode.Text

    End Sub
    Private Sub cbovalidphases_Click() Handles cbovalidphases.SelectedIndexChanged
        ControlContext.ValidPhases.Value = cbovalidphases.Text

    End Sub
    Private Sub cmdhelp_Click() Handles cmdhelp.Click
        Call OpenHelp()
    End Sub
    Protected Overrides ReadOnly Property HelpID As Integer
        Get
            HelpID = 563
        End Get
    End Property
    Private Sub cmdinitial_Click() Handles cmdinitial.Click
        ' Passes the context, phase combo, status label and utilities, plus two callbacks:
        ' Update_values to redraw the fields and WrongDiameters as the diameter check.
        InitializeBlock(ControlContext, cbovalidphases, lblrunstat, Utils, AddressOf Update_values, AddressOf WrongDiameters)
    End Sub
    ''' <summary>
    ''' The stored diameters are compared, both in base units, whatever unit each box shows.
    ''' Expansion needs inlet <= outlet and contraction needs outlet <= inlet. Equal diameters pass
    ''' either check.
    ''' </summary>
    Private Function WrongDiameters() As Boolean
        ' Example: in mode Expansion with inlet 0.2 and outlet 0.1, the first clause is true and
        ' the function returns True; any mode text other than these two returns False.
        Return (cbofitmode.Text = "Expansion" AndAlso ControlContext.diam_in.Value > ControlContext.diam_out.Value) OrElse
            (cbofitmode.Text = "Contraction" AndAlso ControlContext.diam_out.Value > ControlContext.diam_in.Value)
    End Function
    Private Sub lblrunstat_Click() Handles lblrunstat.Click 'refresh the page

        Call Update_values()
    End Sub
    Private Sub txtdiamin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdiamin.KeyPress
        ' Each diameter box hands its resolved parameter and the unit shown in its combo to the
        ' shared numeric-box routines, both on key press and on losing focus.
        Utils.Numbox_key(txtdiamin, ControlContext.Resolve("diam_in"), e, cbodiaminuom.Text)
    End Sub

    Private Sub txtdiamin_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdiamin.LostFocus
        Utils.Numbox_CheckandSet(txtdiamin, ControlContext.Resolve("diam_in"), cbodiaminuom.Text)
    End Sub
    Private Sub txtdiamout_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdiamout.KeyPress
        Utils.Numbox_key(txtdiamout, ControlContext.Resolve("diam_out"), e, cbodiamoutuom.Text)
    End Sub
    Private Sub txtdiamout_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdiamout.LostFocus
        Utils.Numbox_CheckandSet(txtdiamout, ControlContext.Resolve("diam_out"), cbodiamoutuom.Text)
    End Sub
    Protected Overrides Sub UserControl_Show()
        ' Without a context that has a path, the method returns before Utils is created, and the
        ' combos stay unfilled.
        If ControlContext Is Nothing Then Exit Sub
        If ControlContext.GetPath = "" Then
            Exit Sub
        End If
        ' A fresh utilities object is bound to the current context on every show.
        Utils = New DynamicsShared.VBUtils_class
        Utils.ControlContext = ControlContext
        If Not blSized Then
            Dim strText As String

            Dim OCXHWND As Integer
            ' The host window is found from this control's own handle, and the title is built from
            ' the block name.
            OCXHWND = Utils.GetOCXWhWnd(Me.Handle)
            strText = "Expansion Configure : " + ControlContext.name
            DynamicsShared.VBConstants.SetWindowText(OCXHWND, strText)
            blSized = True
        End If

        Utils.IsTabbed = False
        Utils.Editing = False
        ' The unit combos are filled before Init_Form because Update_values reads their text to
        ' choose the unit each diameter is shown in.
        Utils.InitCboUOM(cbodiaminuom, ControlContext.diam_in)
        Utils.InitCboUOM(cbodiamoutuom, ControlContext.diam_out)
        ' Set before Init_Form because every diameter is formatted with it; the pattern keeps at
        ' least one decimal place and allows up to seven.
        Utils.numform = "#0.0######"
        Call Init_Form()
    End Sub
    ''' <summary>
    ''' Also run on a double-click of the frame, which refills the four option combos from the
    ''' context and redraws all fields.
    ''' </summary>
    Private Sub Init_Form()

        Utils.compset = ControlContext.ComponentList.Components

        Utils.InitCbo(cbocomponentlist, ControlContext.ComponentList)
        Utils.InitCbo(cbovalidphases, ControlContext.ValidPhases)
        Utils.InitCbo(CboCalcMethod, ControlContext.calcmethod)
        Utils.InitCbo(cbofitmode, ControlContext.fittingmode)
        Update_values()
    End Sub
    ''' <summary>
    ''' Copies every stored setting into the form; each diameter is read in the unit its combo
    ''' currently shows, so the boxes and the combos stay consistent.
    ''' </summary>
    Private Sub Update_values()
        cbocomponentlist.Text = ControlContext.ComponentList.Value
        cbovalidphases.Text = ControlContext.ValidPhases.Value
        CboCalcMethod.Text = ControlContext.calcmethod.Value
        cbofitmode.Text = ControlContext.fittingmode.Value
        txtdiamin.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.diam_in.Value(cbodiaminuom.Text), Utils.numform)
        txtdiamout.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.diam_out.Value(cbodiamoutuom.Text), Utils.numform)

    End Sub

End Class
