<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Runtime.InteropServices.ProgId("FenneVo38_0.BDiskConf")> _
Partial Public Class BDiskConf
    Inherits DynamicsShared.UserControlBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These are typed As Object, so any member called on them is resolved at run time, and a wrong
    ''' name fails only when that call runs.
    ''' </summary>
    Private m_controlcontext As Object
    Private oApp As Object
    Private oSim As Object
    Private oFlow As Object
    ''' <summary>
    ''' These flags start as False until code sets them.
    ''' </summary>
    Private blSized As Boolean
    Private single_phase As Boolean
    Private init As Boolean
    ''' <summary>
    ''' The constructor does not create this field, so it stays Nothing until something assigns it.
    ''' </summary>
    Private Utils As DynamicsShared.VBUtils_class

    ''' <summary>
    ''' InitializeComponent must run before any control field is used.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        'add any initialization after the InitializeComponent call
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base class is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects must
            ' not be touched. The container is Nothing if the designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
