' Stand-in for the commercial grid that the user tables of the PSV and TValve panels use, which
' cannot be had: a working replacement built on WinForms' own DataGridView, with only the members
' that src/ calls.
Imports System.ComponentModel

Namespace Win
    Public Enum HAlign
        Left
        Center
    End Enum

    ''' <summary>How a header, column or cell looks, written through to its DataGridView style.</summary>
    Public Class Appearance
        Private ReadOnly Style As DataGridViewCellStyle

        Friend Sub New(ByVal style As DataGridViewCellStyle)
            Me.Style = style
        End Sub

        Public WriteOnly Property BackColor As Color
            Set(ByVal value As Color)
                Style.BackColor = value
            End Set
        End Property

        ''' <summary>The text colour of a disabled cell: the only cells shown disabled are read-only ones.</summary>
        Public WriteOnly Property ForeColorDisabled As Color
            Set(ByVal value As Color)
                Style.ForeColor = value
            End Set
        End Property

        Public WriteOnly Property TextHAlign As HAlign
            Set(ByVal value As HAlign)
                Style.Alignment = If(value = HAlign.Center, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleLeft)
            End Set
        End Property
    End Class
End Namespace

Namespace Win.UltraWinGrid
    Public Enum Activation
        AllowEdit
        Disabled
    End Enum

    Public Enum ColumnStyle
        [Default]
    End Enum

    ''' <summary>A grid bound to a data source, with its rows, active cell and layout.</summary>
    Public Class UltraGrid
        Inherits DataGridView

        Public Event InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs)
        Public Event DoubleClickCell(ByVal sender As Object, ByVal e As DoubleClickCellEventArgs)
        Public Event AfterExitEditMode(ByVal sender As Object, ByVal e As EventArgs)

        Public ReadOnly Property DisplayLayout As UltraGridLayout

        Public Sub New()
            DisplayLayout = New UltraGridLayout(Me)
        End Sub

        ''' <summary>
        ''' Binding a data source lays the grid out anew, raising InitializeLayout. The grid's window is
        ''' made first, as Mono's DataGridView makes its rows and columns again when it makes its window,
        ''' which would lose the read-only cells and looks set after binding.
        ''' </summary>
        Public Shadows Property DataSource As Object
            Get
                Return MyBase.DataSource
            End Get
            Set(ByVal value As Object)
                If Not IsHandleCreated Then CreateHandle()
                MyBase.DataSource = value
                If value IsNot Nothing Then RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(DisplayLayout))
            End Set
        End Property

        Public Shadows ReadOnly Property Rows As New RowsCollection(Me)

        ''' <summary>The cell that has the focus, or Nothing.</summary>
        Public ReadOnly Property ActiveCell As UltraGridCell
            Get
                Return If(CurrentCell Is Nothing, Nothing, New UltraGridCell(CurrentCell))
            End Get
        End Property

        Protected Overrides Sub OnCellDoubleClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then RaiseEvent DoubleClickCell(Me, New DoubleClickCellEventArgs(New UltraGridCell(Item(e.ColumnIndex, e.RowIndex))))
        End Sub

        Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellEndEdit(e)
            RaiseEvent AfterExitEditMode(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class RowsCollection
        Private ReadOnly Grid As UltraGrid

        Friend Sub New(ByVal grid As UltraGrid)
            Me.Grid = grid
            FixedRows = New FixedRowsCollection()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return CType(Grid, DataGridView).Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridRow
            Get
                Return New UltraGridRow(CType(Grid, DataGridView).Rows(index))
            End Get
        End Property

        ''' <summary>The rows kept at the top while the others scroll.</summary>
        Public ReadOnly Property FixedRows As FixedRowsCollection
    End Class

    Public Class FixedRowsCollection
        Public Sub Add(ByVal row As UltraGridRow)
            row.Fixed = True
        End Sub
    End Class

    Public Class UltraGridRow
        Private ReadOnly Row As DataGridViewRow

        Friend Sub New(ByVal row As DataGridViewRow)
            Me.Row = row
        End Sub

        Public ReadOnly Property Index As Integer
            Get
                Return Row.Index
            End Get
        End Property

        Public Property Fixed As Boolean
            Get
                Return Row.Frozen
            End Get
            Set(ByVal value As Boolean)
                Row.Frozen = value
            End Set
        End Property

        Public ReadOnly Property Cells As IList(Of UltraGridCell)
            Get
                Return Row.Cells.Cast(Of DataGridViewCell)().Select(Function(cell) New UltraGridCell(cell)).ToList()
            End Get
        End Property
    End Class

    Public Class UltraGridCell
        Private ReadOnly Cell As DataGridViewCell

        Friend Sub New(ByVal cell As DataGridViewCell)
            Me.Cell = cell
        End Sub

        Public Property Value As Object
            Get
                Return Cell.Value
            End Get
            Set(ByVal value As Object)
                Cell.Value = value
            End Set
        End Property

        Public ReadOnly Property Column As UltraGridColumn
            Get
                Return New UltraGridColumn(Cell.OwningColumn)
            End Get
        End Property

        Public ReadOnly Property Row As UltraGridRow
            Get
                Return New UltraGridRow(Cell.OwningRow)
            End Get
        End Property

        ''' <summary>Only the plain text style is used, which is the DataGridView's own.</summary>
        Public Property Style As ColumnStyle

        Public WriteOnly Property Activation As Activation
            Set(ByVal value As Activation)
                Cell.ReadOnly = (value = UltraWinGrid.Activation.Disabled)
            End Set
        End Property

        Public ReadOnly Property Appearance As Appearance
            Get
                Return New Appearance(Cell.Style)
            End Get
        End Property
    End Class

    ''' <summary>The grid's layout: its bands of columns, of which a flat table has one.</summary>
    Public Class UltraGridLayout
        Public ReadOnly Property Grid As UltraGrid

        Friend Sub New(ByVal grid As UltraGrid)
            Me.Grid = grid
        End Sub

        Public ReadOnly Property Bands(ByVal index As Integer) As UltraGridBand
            Get
                Return New UltraGridBand(Grid)
            End Get
        End Property
    End Class

    Public Class UltraGridBand
        Private ReadOnly Grid As UltraGrid

        Friend Sub New(ByVal grid As UltraGrid)
            Me.Grid = grid
        End Sub

        Public ReadOnly Property Columns As IList(Of UltraGridColumn)
            Get
                Return Grid.Columns.Cast(Of DataGridViewColumn)().Select(Function(column) New UltraGridColumn(column)).ToList()
            End Get
        End Property
    End Class

    Public Class UltraGridColumn
        Private ReadOnly GridColumn As DataGridViewColumn

        Friend Sub New(ByVal column As DataGridViewColumn)
            GridColumn = column
        End Sub

        Public ReadOnly Property Index As Integer
            Get
                Return GridColumn.Index
            End Get
        End Property

        Public ReadOnly Property Header As ColumnHeader
            Get
                Return New ColumnHeader(GridColumn)
            End Get
        End Property

        Public WriteOnly Property CellActivation As Activation
            Set(ByVal value As Activation)
                GridColumn.ReadOnly = (value = Activation.Disabled)
            End Set
        End Property

        Public ReadOnly Property CellAppearance As Appearance
            Get
                Return New Appearance(GridColumn.DefaultCellStyle)
            End Get
        End Property
    End Class

    Public Class ColumnHeader
        Private ReadOnly GridColumn As DataGridViewColumn

        Friend Sub New(ByVal column As DataGridViewColumn)
            GridColumn = column
        End Sub

        Public WriteOnly Property Caption As String
            Set(ByVal value As String)
                GridColumn.HeaderText = value
            End Set
        End Property

        Public ReadOnly Property Appearance As Appearance
            Get
                Return New Appearance(GridColumn.HeaderCell.Style)
            End Get
        End Property
    End Class

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs

        Public ReadOnly Property Layout As UltraGridLayout

        Public Sub New(ByVal layout As UltraGridLayout)
            Me.Layout = layout
        End Sub
    End Class

    Public Class DoubleClickCellEventArgs
        Inherits EventArgs

        Public ReadOnly Property Cell As UltraGridCell

        Public Sub New(ByVal cell As UltraGridCell)
            Me.Cell = cell
        End Sub
    End Class
End Namespace

Namespace Win.UltraWinDataSource
    ''' <summary>A table of rows and columns to bind a grid to.</summary>
    Public Class UltraDataSource
        Implements IListSource

        Private ReadOnly Table As New DataTable()

        ''' <summary>The table's one band, whose Columns are the table's.</summary>
        Public ReadOnly Property Band As DataTable
            Get
                Return Table
            End Get
        End Property

        Public ReadOnly Property Rows As New DataSourceRows(Table)

        ''' <summary>Empties the table of its columns and rows.</summary>
        Public Sub Reset()
            Table.Rows.Clear()
            Table.Columns.Clear()
        End Sub

        Public ReadOnly Property ContainsListCollection As Boolean Implements IListSource.ContainsListCollection
            Get
                Return False
            End Get
        End Property

        Public Function GetList() As IList Implements IListSource.GetList
            Return Table.DefaultView
        End Function
    End Class

    Public Class DataSourceRows
        Private ReadOnly Table As DataTable

        Friend Sub New(ByVal table As DataTable)
            Me.Table = table
        End Sub

        ''' <summary>Adds or removes empty rows at the end until the table holds count rows.</summary>
        Public Sub SetCount(ByVal count As Integer)
            Do While Table.Rows.Count < count
                Table.Rows.Add()
            Loop
            Do While Table.Rows.Count > count
                Table.Rows.RemoveAt(Table.Rows.Count - 1)
            Loop
        End Sub
    End Class
End Namespace
