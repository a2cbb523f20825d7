' Stand-in for the maker's shared library (DynamicsShared), which cannot be had: a working
' replacement written from its callers in src/, with only the members they call.

''' <summary>
''' The base of every panel: holds the block the host hands in and starts the panel each time it
''' becomes visible.
''' </summary>
Public Class UserControlBase
    Inherits UserControl

    Public Overridable Property ControlContext As Object

    ''' <summary>Set up the panel from ControlContext; called each time the control becomes visible.</summary>
    Protected Overridable Sub UserControl_Show()
    End Sub

    Protected Overridable ReadOnly Property HelpID As Integer
        Get
            Return 0
        End Get
    End Property

    ''' <summary>The help file is not shipped, so the user is told the topic instead.</summary>
    Protected Sub OpenHelp()
        VBUtils_class.ADMsgBox("Help topic " & HelpID, MsgBoxStyle.Information, "Help")
    End Sub

    Protected Overrides Sub OnVisibleChanged(e As EventArgs)
        MyBase.OnVisibleChanged(e)
        If Visible Then UserControl_Show()
    End Sub
End Class
