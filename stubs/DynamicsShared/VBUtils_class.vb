' Stand-in for the maker's shared library: see UserControlBase.vb.
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The helpers a panel keeps in its Utils field: number and integer boxes bound to the block's
''' variables, combo lists filled from its parameters, and flash priming.
''' </summary>
Public Class VBUtils_class
    Public ControlContext As Object
    Public MyTab As TabControl
    Public IsTabbed As Boolean
    Public Editing As Boolean
    Public numform As String
    ''' <summary>The component names of the block, walked when compositions are copied.</summary>
    Public compset As Object

    ''' <summary>The handle of the window that holds the control with this handle.</summary>
    Public Function GetOCXWhWnd(ByVal hWnd As Integer) As Integer
        Return Control.FromHandle(New IntPtr(hWnd)).FindForm().Handle.ToInt32()
    End Function

    ''' <summary>Lists the parameter's valid values and shows its value.</summary>
    Public Sub InitCbo(ByVal combo As ComboBox, ByVal parameter As Object)
        FillCombo(combo, parameter.ValidValues, parameter.Value)
    End Sub

    ''' <summary>Lists the units of the variable's quantity and shows its current unit.</summary>
    Public Sub InitCboUOM(ByVal combo As ComboBox, ByVal variable As Object)
        FillCombo(combo, variable.ValidUnits, variable.Units)
    End Sub

    Private Shared Sub FillCombo(ByVal combo As ComboBox, ByVal items As IEnumerable, ByVal text As String)
        combo.Items.Clear()
        For Each item In items
            combo.Items.Add(item)
        Next
        combo.Text = text
    End Sub

    ''' <summary>
    ''' Lets through only the keys in allowed and Backspace; Enter commits the box as leaving it
    ''' does.
    ''' </summary>
    Private Shared Sub FilterKey(ByVal e As KeyPressEventArgs, ByVal allowed As String, ByVal commit As Action)
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            commit()
        ElseIf e.KeyChar <> ChrW(Keys.Back) AndAlso Not allowed.Contains(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Public Sub Numbox_key(ByVal box As TextBox, ByVal variable As Object, ByVal e As KeyPressEventArgs, ByVal units As String)
        FilterKey(e, "0123456789.+-eE", Sub() Numbox_CheckandSet(box, variable, units))
    End Sub

    ''' <summary>
    ''' Stores the box's number in the variable in the given units and shows it again with numform;
    ''' other text is refused and the stored value shown again.
    ''' </summary>
    Public Sub Numbox_CheckandSet(ByVal box As TextBox, ByVal variable As Object, ByVal units As String)
        Dim isNumber As Boolean = IsNumeric(box.Text)
        If isNumber Then variable.Value(units) = CDbl(box.Text)
        box.Text = FormatAsString(variable.Value(units), numform)
        If Not isNumber Then ADMsgBox("Please enter a number.", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>As Numbox_CheckandSet for a grid cell, taking only numbers from low to high.</summary>
    Public Sub Numbox_CheckandSet_lim(ByVal cell As UltraGridCell, ByVal variable As Object, ByVal units As String, ByVal low As Double, ByVal high As Double, ByVal saveChanges As Boolean)
        Dim text As String = CStr(cell.Value)
        Dim isValid As Boolean = IsNumeric(text) AndAlso CDbl(text) >= low AndAlso CDbl(text) <= high
        If saveChanges And isValid Then variable.Value(units) = CDbl(text)
        cell.Value = FormatAsString(variable.Value(units), numform)
        If saveChanges And Not isValid Then ADMsgBox("Please enter a number from " & low & " to " & high & ".", MsgBoxStyle.Exclamation)
    End Sub

    Public Sub Intbox_key(ByVal box As TextBox, ByVal variable As Object, ByVal e As KeyPressEventArgs)
        FilterKey(e, "0123456789", Sub() Intbox_CheckandSet(box, variable))
    End Sub

    Public Sub Intbox_CheckandSet(ByVal box As TextBox, ByVal variable As Object)
        Dim number As Integer
        Dim isNumber As Boolean = Integer.TryParse(box.Text, number)
        If isNumber Then variable.Value = number
        box.Text = CStr(CInt(variable.Value))
        If Not isNumber Then ADMsgBox("Please enter a whole number.", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>True greys the control out, False enables it.</summary>
    Public Sub GrayOut(ByVal control As Control, ByVal gray As Boolean)
        control.Enabled = Not gray
    End Sub

    ''' <summary>
    ''' Copies temperature, pressure, vapour fraction and compositions of the source flash into the
    ''' target; the second liquid (lf2, x2) only when both flashes are three-phase.
    ''' </summary>
    Public Sub Init_Flash(ByVal target As Object, ByVal source As Object, ByVal targetThreePhase As Boolean, ByVal sourceThreePhase As Boolean)
        Dim bothThreePhase As Boolean = targetThreePhase And sourceThreePhase
        target.T.Value = source.T.Value
        target.P.Value = source.P.Value
        target.vf.Value = source.vf.Value
        If bothThreePhase Then target.lf2.Value = source.lf2.Value
        For Each component In compset
            target.x(component).Value = source.x(component).Value
            target.y(component).Value = source.y(component).Value
            If bothThreePhase Then target.x2(component).Value = source.x2(component).Value
        Next
    End Sub

    ''' <summary>
    ''' Keys on a grid cell: Enter commits the edit (the grid itself then moves down a row), Escape
    ''' drops the edit.
    ''' </summary>
    Public Shared Sub UltraGrid_KeyDown(ByVal cell As UltraGridCell, ByVal grid As UltraGrid, ByVal e As KeyEventArgs, ByRef saveChange As Boolean)
        Select Case e.KeyCode
            Case Keys.Enter
                saveChange = True
                grid.EndEdit()
            Case Keys.Escape
                saveChange = False
                grid.CancelEdit()
                grid.EndEdit()
                e.Handled = True
        End Select
    End Sub

    ''' <summary>Lays a grid out so that users cannot add, delete or sort its rows.</summary>
    Public Shared Sub Set_Grid_Layout(ByVal layout As UltraGridLayout)
        layout.Grid.AllowUserToAddRows = False
        layout.Grid.AllowUserToDeleteRows = False
        For Each column As DataGridViewColumn In layout.Grid.Columns
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    ''' <summary>Starts editing the grid's active cell.</summary>
    Public Shared Sub EnterGridEditMode(ByVal grid As UltraGrid)
        grid.BeginEdit(True)
    End Sub

    Public Shared Function FormatAsString(ByVal value As Object, ByVal format As String) As String
        Return Strings.Format(value, format)
    End Function

    ''' <summary>Shows a message box and returns the button pressed.</summary>
    Public Shared Function ADMsgBox(ByVal prompt As String, Optional ByVal buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal title As Object = Nothing) As MsgBoxResult
        Return MsgBox(prompt, buttons, title)
    End Function
End Class
