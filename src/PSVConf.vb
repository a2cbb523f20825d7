Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports DynamicsShared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.Runtime.InteropServices.ProgId("FenneVo38_0.PSVConf")> _
Partial Public Class PSVConf
    Inherits DynamicsShared.UserControlBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared As Object under Option Strict Off, so member calls on it are bound at run time; a
    ''' misspelled or missing member fails only when that line runs, not at compile time.
    ''' </summary>
    Private m_controlcontext As Object
    Dim blSized As Boolean
    ''' <summary>
    ''' Dim at class level makes these Private, and each starts False until code in this class sets
    ''' it.
    ''' </summary>
    Dim warned, dontdoit, single_phase, init, usrtabchar As Boolean
#Region "Member variables"
    ''' <summary>
    ''' Starts as Nothing; any use before it is assigned raises a NullReferenceException.
    ''' </summary>
    Dim Utils As VBUtils_Class
#End Region 'Member variables

#Region "Contants"
    ''' <summary>
    ''' Short caps these widths at 32767; idxwidth is a third of colwidth (400 against 1200).
    ''' </summary>
    Const colwidth As Short = 1200 'column width
    Const idxwidth As Short = 400
#End Region

End Class
