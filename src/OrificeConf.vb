<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<System.Runtime.InteropServices.ProgId("FenneVo38_0.OrificeConf")>
Partial Public Class OrificeConf
    Inherits DynamicsShared.UserControlBase

    'UserControl1 overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region " Class Constructor/Destructors"
    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call


    End Sub

#End Region

#Region " Member variables"
    Public Event ControlContextChange As ControlContextChangeEventHandler
    Private m_controlcontext As Object
    Private blSized As Boolean
    Private single_phase As Boolean
    Private init As Boolean
#End Region

#Region " Method/Function Definitions"

    Dim Utils As DynamicsShared.VBUtils_class
#End Region

End Class
