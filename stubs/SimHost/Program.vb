' Stand-in for the simulation host that opens the panels, which cannot be had: its block, stream
' and flowsheet object model (Model.vb), a units table (UnitTable.vb), a plain-text flowsheet file
' it reads and saves (Flowsheet.vb), and this program, which opens a panel on a block the way the
' host does. The host's solver is not rebuilt: a run only records itself.
Imports System.Reflection

Public Module Program
    ''' <summary>The assembly whose panels the host opens by ProgId.</summary>
    Private Const PanelAssembly As String = "FenneVo"

    ''' <summary>SimHost.exe &lt;flowsheet file&gt; &lt;block name&gt; &lt;ProgId&gt;</summary>
    <STAThread>
    Public Function Main(ByVal args() As String) As Integer
        If args.Length <> 3 Then
            Console.Error.WriteLine("usage: SimHost.exe <flowsheet file> <block name> <ProgId>")
            Return 2
        End If
        Application.Run(OpenPanel(Flowsheet.Load(args(0)).Resolve(args(1)), args(2)))
        Return 0
    End Function

    ''' <summary>
    ''' Creates the panel by its ProgId, sets its ControlContext to the block and puts it in a
    ''' window; when the window closes, the panel is shut down and the flowsheet saved.
    ''' </summary>
    Public Function OpenPanel(ByVal block As Block, ByVal progId As String) As Form
        Assembly.Load(PanelAssembly)
        Dim panel As Object = CreateObject(progId)
        panel.ControlContext = block
        Dim window As New Form With {.AutoSize = True}
        window.Controls.Add(panel)
        AddHandler window.FormClosed,
            Sub()
                If panel.GetType().GetMethod("UserShutdownControl") IsNot Nothing Then panel.UserShutdownControl()
                block.Flowsheet.Save()
            End Sub
        Return window
    End Function
End Module
