<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Runtime.InteropServices.ProgId("FenneVo38_0.BDiskConf")> _
Partial Public Class BDiskConf
    Inherits DynamicsShared.UserControlBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private m_controlcontext As Object
    Private oApp As Object
    Private oSim As Object
    Private oFlow As Object
    Private blSized As Boolean
    Private single_phase As Boolean
    Private init As Boolean
    Private Utils As DynamicsShared.VBUtils_class

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        'add any initialization after the InitializeComponent call
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
