' Prepares the bursting disk configuration control each time it is shown, doing nothing unless a
' context with a non-empty path is present. It builds a fresh utility object tied to that context,
' sets the window title once, selects the first tab and a number format, then fills the combo
' boxes and text fields from the context values. The init flag is held True while loading and
' cleared afterwards. UserShutdownControl clears the tab and component references and hands back
' the utility object.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms

Imports DynamicsShared.VBConstants

Partial Public Class BDiskConf
	Inherits DynamicsShared.UserControlBase

    ' vb code global variables

    Public Delegate Sub ControlContextChangeEventHandler()


    Protected Overrides Sub UserControl_Show()

        ' Called when this Control is shown.
        If Me.ControlContext Is Nothing Then
            Exit Sub
        Else
            If Me.ControlContext.GetPath = "" Then
                Exit Sub
            End If
        End If

        ' This Control's ControlContext is set (when this Control is instantiated).
        ' The Utils object is used (like the global declarations in vb).
        Me.Utils = New DynamicsShared.VBUtils_class
        ' Utils is rebuilt on every show, so settings from an earlier show are discarded.
        Utils.ControlContext = Me.ControlContext

        'initialize the form size and title
        'comment out for the default -- not required
        If Me.blSized = False Then
            ' blSized keeps the title from being set again on later shows.
            SetWindowText(Utils.GetOCXWhWnd(Me.Handle.ToInt32), "BurstingDisk Configure : " + ControlContext.name)
            Me.blSized = True
        End If

        'set up tab control -- set up default tab.
        Utils.MyTab = Me.tabBDisk
        Utils.MyTab.SelectedIndex = 0
        Utils.IsTabbed = True
        Utils.Editing = False

        ' With this format, 2.5 shows as "2.5" and 3 as "3.0", with at most seven decimals.
        Utils.numform = "#0.0######"

        ' This must run after numform is set, because Update_values formats every number with it.
        Call Init_Form()
    End Sub

    Public Function UserShutdownControl()
        Utils.MyTab = Nothing
        Utils.compset = Nothing
        Return Utils
    End Function

    Private Sub Init_Form()
        init = True
        Utils.compset = ControlContext.ComponentList.Components
        Utils.InitCbo(cbocomponentlist, ControlContext.ComponentList)
        Utils.InitCbo(cbovalidphases, ControlContext.ValidPhases)
        Utils.InitCbo(cboFlash, ControlContext.flash_calc)
        Utils.InitCbo(cbostagcalc, ControlContext.stagcalc)
        Utils.InitCboUOM(cbodiamuom, ControlContext.d0)
        Utils.InitCboUOM(cbodorfuom, ControlContext.diam_orf)
        Utils.InitCboUOM(cbodeltap1uom, ControlContext.deltap1)
        Utils.InitCboUOM(cbodeltaP2uom, ControlContext.deltap2)
        ' The unit combos are filled first because each dimension below is read in the unit shown
        ' in its combo.
        Update_values()
        init = False
    End Sub

    Private Sub Update_values()
        ' Only the exact string "Yes" checks the box.
        If ControlContext.ViscCorr.Value = "Yes" Then
            Me.chkKv.Checked = True
        Else
            Me.chkKv.Checked = False
        End If
        cbocomponentlist.Text = ControlContext.ComponentList.Value
        cbovalidphases.Text = ControlContext.ValidPhases.Value
        ' The click handler is called directly so its effects apply without a user click.
        cbovalidphases_Click()
        txtkv.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.Kv.Value, Utils.numform)
        txtdiam.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.d0.Value(cbodiamuom.Text), Utils.numform)
        txtdorf.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.diam_orf.Value(cbodorfuom.Text), Utils.numform)
        txtdeltap1.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.deltap1.Value(cbodeltap1uom.Text), Utils.numform)
        txtdeltaP2.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.deltap2.Value(cbodeltaP2uom.Text), Utils.numform)
        txtVisA.Text = ControlContext.viscA.Value
        txtVisB.Text = ControlContext.viscB.Value
        txtVapVisc.Text = ControlContext.vapvisc.Value

        ' The second pressure drop controls stay active only when globalRFlow is the exact string
        ' "True".
        If oFlow.[Global].globalRFlow.Value = "True" Then
            Utils.GrayOut(lbldeltap2, False)
            Utils.GrayOut(txtdeltaP2, False)
            Utils.GrayOut(cbodeltaP2uom, False)
        Else
            Utils.GrayOut(lbldeltap2, True)
            Utils.GrayOut(txtdeltaP2, True)
            Utils.GrayOut(cbodeltaP2uom, True)
        End If
    End Sub


End Class
