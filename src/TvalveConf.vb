Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Diagnostics
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated(),
 System.Runtime.InteropServices.ProgId("FenneVo38_0.TvalveConf")>
Partial Public Class TvalveConf
	Inherits DynamicsShared.UserControlBase

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents UltraGrid_Grdusrtab As Infragistics.Win.UltraWinGrid.UltraGrid
	Friend WithEvents pctGraphChar As PictureBox
	Friend WithEvents cmdUConf As Button

	Public Event ControlContextChange As ControlContextChangeEventHandler
	Private m_controlcontext As Object
	Private blSized As Boolean
	Private istrm As Object
	Private single_phase As Boolean
	Private init As Boolean
	Private warned As Boolean
	Private dontdoit As Boolean
	Private usrtabchar As Boolean
	Private Utils As DynamicsShared.VBUtils_class
	Const colwidth As Short = 1200
	Const idxwidth As Short = 400
	''' <summary>
	''' The data source is created with each instance rather than by the designer, so it is never
	''' Nothing once construction starts.
	''' </summary>
	Dim ultraDataSource_General As Infragistics.Win.UltraWinDataSource.UltraDataSource = New Infragistics.Win.UltraWinDataSource.UltraDataSource

	''' <summary>
	''' Both save flags start as True for every new instance.
	''' </summary>
	Private _saveChange As Boolean = True
	Private _saveChangeforUltraGrid_Grdusrtab As Boolean = True

	''' <summary>
	''' Field initializers, including the data source and both save flags, run before this body, so
	''' they are already set when InitializeComponent builds the designer controls.
	''' </summary>
	Public Sub New()
		InitializeComponent()
	End Sub

	'UserControl overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' The Finally makes sure the base class still disposes even if disposing the component
		' container throws.
		Try
			' Managed components are released only on an explicit Dispose(True); on the finalizer
			' path they are left alone.
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub
End Class
