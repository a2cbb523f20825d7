Imports DynamicsShared
Partial Public Class PSVConf
    Inherits DynamicsShared.UserControlBase

    'Required by the Windows Form Designer

    Private ultraDataSource_General As New Infragistics.Win.UltraWinDataSource.UltraDataSource()
    Private _saveChange As Boolean = True
    Private _saveChangeforUltraGrid_Grdusrtab As Boolean = True
    ''' <summary>
    ''' Shared by GraphChar_update for the graph text; its title lines are drawn one point smaller,
    ''' at 11.
    ''' </summary>
    Public Shared ReadOnly FontName As String = "Cambria"
    Public Shared ReadOnly FontSize As Single = 12

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if releasing the components throws.
        Try
            ' Components are released only on an explicit dispose (disposing True), not from a
            ' finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
