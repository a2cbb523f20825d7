' Part of the stand-in for the simulation host: see Program.vb.
Imports System.IO

''' <summary>
''' The flowsheet: its blocks and streams, its globals, and the file it is read from and saved to.
''' </summary>
Public Class Flowsheet
    ''' <summary>The blocks and streams in the order of the file.</summary>
    Private ReadOnly Items As New List(Of Block)
    Private ReadOnly FileName As String
    Public ReadOnly Property Application As HostApplication
    Public ReadOnly Property [Global] As New Node

    Private Sub New(ByVal fileName As String)
        Me.FileName = fileName
        Application = New HostApplication(Me)
    End Sub

    Public ReadOnly Property Blocks As List(Of Block)
        Get
            Return Items.Where(Function(item) Not TypeOf item Is Stream).ToList()
        End Get
    End Property

    Public ReadOnly Property Streams As List(Of Stream)
        Get
            Return Items.OfType(Of Stream)().ToList()
        End Get
    End Property

    ''' <summary>The block or stream with that name, or the member at a path below it ("PSV1.Pres1").</summary>
    Public Function Resolve(ByVal path As String) As Object
        Dim dot As Integer = path.IndexOf("."c)
        Dim name As String = If(dot < 0, path, path.Substring(0, dot))
        Dim found As Block = Items.FirstOrDefault(Function(item) String.Equals(item.Name, name, StringComparison.OrdinalIgnoreCase))
        Return If(dot < 0, found, found.Resolve(path.Substring(dot + 1)))
    End Function

    ''' <summary>
    ''' Reads a flowsheet file, one line a member: "Block.member path = value [unit] [| choice, ...]".
    ''' "Block.TypeName" declares a block (a MaterialStream is a stream), "From" and "To" name the
    ''' blocks a stream joins, "Global." lines hold the flowsheet's globals and "Simulation." lines
    ''' the simulation's Degrees and Successful.
    ''' </summary>
    Public Shared Function Load(ByVal fileName As String) As Flowsheet
        Dim sheet As New Flowsheet(fileName)
        Dim streamEnds As New List(Of (Stream As Stream, Side As String, BlockName As String))
        For Each line In File.ReadAllLines(fileName).Where(Function(l) l.Trim() <> "")
            Dim equals As Integer = line.IndexOf("="c)
            Dim path As String = line.Substring(0, equals).Trim()
            Dim text As String = line.Substring(equals + 1).Trim()
            Dim dot As Integer = path.IndexOf("."c)
            Dim owner As String = path.Substring(0, dot)
            Dim member As String = path.Substring(dot + 1)
            If owner = "Simulation" Then
                CallByName(sheet.Application.Simulation, member, CallType.Let, text)
            ElseIf owner = "Global" Then
                sheet.Global.Assign(member, text)
            ElseIf member = "TypeName" Then
                sheet.Items.Add(If(text = "MaterialStream", New Stream(owner, sheet), New Block(owner, text, sheet)))
            ElseIf member = "From" OrElse member = "To" Then
                streamEnds.Add((sheet.Resolve(owner), member, text))
            Else
                CType(sheet.Resolve(owner), Block).Assign(member, text)
            End If
        Next
        For Each streamEnd In streamEnds
            CallByName(streamEnd.Stream, streamEnd.Side, CallType.Set, sheet.Resolve(streamEnd.BlockName))
        Next
        Return sheet
    End Function

    ''' <summary>Writes the flowsheet back to its file, in the form Load reads.</summary>
    Public Sub Save()
        Dim lines As New List(Of String)
        For Each item In Items
            lines.Add(item.Name & ".TypeName = " & item.TypeName)
            Dim itemStream = TryCast(item, Stream)
            If itemStream?.From IsNot Nothing Then lines.Add(item.Name & ".From = " & itemStream.From.Name)
            If itemStream?.To IsNot Nothing Then lines.Add(item.Name & ".To = " & itemStream.To.Name)
            item.Write(item.Name, lines)
        Next
        [Global].Write("Global", lines)
        lines.Add("Simulation.Degrees = " & Application.Simulation.Degrees)
        lines.Add("Simulation.Successful = " & Application.Simulation.Successful)
        File.WriteAllLines(FileName, lines)
    End Sub
End Class
