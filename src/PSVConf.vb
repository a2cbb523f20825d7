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
    ''' Typed as Object, so with Option Strict Off any member called on it is bound late, at run
    ''' time.
    ''' </summary>
    Private m_controlcontext As Object
    Dim blSized As Boolean
    ''' <summary>
    ''' All five flags start as False until some code sets them.
    ''' </summary>
    Dim warned, dontdoit, single_phase, init, usrtabchar As Boolean
#Region "Member variables"
    Dim Utils As VBUtils_Class
#End Region 'Member variables

#Region "Constants"
    Const colwidth As Short = 1200 'column width
    ''' <summary>
    ''' A third of colwidth (400 against 1200).
    ''' </summary>
    Const idxwidth As Short = 400
#End Region

End Class
