' Stand-in for the maker's shared library: see UserControlBase.vb.

''' <summary>
''' Asks the user for the block to take initial conditions from: OK hands back the chosen block in
''' Block, Cancel (or closing the window) sets bCancel.
''' </summary>
Public Class formUpstreamBlockName
    Inherits Form

    Public ControlContext As Object
    Public bCancel As Boolean = True
    Public Block As Object

    Private ReadOnly lstBlocks As New ListBox With {.Dock = DockStyle.Fill}
    Private WithEvents cmdOK As New Button With {.Text = "OK", .Dock = DockStyle.Bottom}
    Private WithEvents cmdCancel As New Button With {.Text = "Cancel", .Dock = DockStyle.Bottom}

    Public Sub New()
        Text = "Select the upstream block"
        Controls.AddRange({lstBlocks, cmdOK, cmdCancel})
        AcceptButton = cmdOK
        CancelButton = cmdCancel
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        For Each flowsheetBlock In ControlContext.activedocument.Flowsheet.Blocks
            lstBlocks.Items.Add(flowsheetBlock.Name)
        Next
    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click
        If lstBlocks.SelectedItem Is Nothing Then Exit Sub
        Block = ControlContext.activedocument.Flowsheet.Resolve(lstBlocks.SelectedItem)
        bCancel = False
        Close()
    End Sub

    Private Sub cmdCancel_Click() Handles cmdCancel.Click
        Close()
    End Sub
End Class
