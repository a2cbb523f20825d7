' Part of the stand-in for the simulation host: see Program.vb.
Imports System.Collections.Specialized
Imports System.Dynamic
Imports System.Globalization
Imports System.Text.RegularExpressions

''' <summary>A real variable: a number of a quantity, kept in its base unit and shown in Units.</summary>
Public Class RealVariable
    Public ReadOnly Property Quantity As String
    Public Property Units As String
    Private baseValue As Double

    Public Sub New(ByVal quantity As String, ByVal units As String)
        Me.Quantity = quantity
        Me.Units = units
    End Sub

    ''' <summary>
    ''' The value in the given unit: none means the base unit, "CurrentUnits" or "Current Units" the
    ''' variable's own.
    ''' </summary>
    Public Property Value(Optional ByVal unit As String = Nothing) As Object
        Get
            Return FromBase(baseValue, UnitFor(unit), Quantity)
        End Get
        Set(ByVal number As Object)
            baseValue = ToBase(CDbl(number), UnitFor(unit), Quantity)
        End Set
    End Property

    Private Function UnitFor(ByVal unit As String) As String
        Return If(unit = "CurrentUnits" OrElse unit = "Current Units", Units, unit)
    End Function

    Public ReadOnly Property CurrentUnits As String
        Get
            Return Units
        End Get
    End Property

    Public ReadOnly Property ValidUnits As List(Of String)
        Get
            Return UnitsOf(Quantity)
        End Get
    End Property

    ''' <summary>The variable as a flowsheet file writes it: its value in its own unit, then the unit.</summary>
    Public Overrides Function ToString() As String
        Return (CDbl(Value("CurrentUnits")).ToString("G15", CultureInfo.InvariantCulture) & " " & Units).Trim()
    End Function
End Class

''' <summary>A string or logical parameter, with the values it may take.</summary>
Public Class Parameter
    Public Property Value As Object
    Public ReadOnly Property ValidValues As New List(Of String)
    ''' <summary>For a component list: the names of its components.</summary>
    Public ReadOnly Property Components As New List(Of String)

    Public Overrides Function ToString() As String
        Return Value & If(ValidValues.Count = 0, "", " | " & String.Join(", ", ValidValues))
    End Function
End Class

''' <summary>
''' A block or a part of one, holding its members by name in any letter case; an indexed member
''' such as posx(2) or sf("leg") is held under its name and key.
''' </summary>
Public Class Node
    Inherits DynamicObject

    Private ReadOnly Members As New OrderedDictionary(StringComparer.OrdinalIgnoreCase)

    Public Overrides Function TryGetMember(ByVal binder As GetMemberBinder, ByRef result As Object) As Boolean
        result = Member(binder.Name, {})
        Return result IsNot Nothing
    End Function

    Public Overrides Function TryInvokeMember(ByVal binder As InvokeMemberBinder, ByVal args() As Object, ByRef result As Object) As Boolean
        result = Member(binder.Name, args)
        Return result IsNot Nothing
    End Function

    ''' <summary>
    ''' The member with that name and keys, or Nothing. An indexed real variable read past its last
    ''' index grows to it, each new entry a zero in the unit of the last.
    ''' </summary>
    Public Function Member(ByVal name As String, ByVal keys() As Object) As Object
        Dim key As String = MemberKey(name, keys)
        Dim index As Integer
        If Members.Contains(key) OrElse keys.Length <> 1 OrElse Not Integer.TryParse(CStr(keys(0)), index) Then Return Members(key)
        Dim last As Integer = index
        Do While last > 0 AndAlso Not Members.Contains(MemberKey(name, {last}))
            last -= 1
        Loop
        Dim template = TryCast(Members(MemberKey(name, {last})), RealVariable)
        If template Is Nothing Then Return Nothing
        For i As Integer = last + 1 To index
            Members(MemberKey(name, {i})) = New RealVariable(template.Quantity, template.Units)
        Next
        Return Members(key)
    End Function

    Private Shared Function MemberKey(ByVal name As String, ByVal keys() As Object) As String
        Return If(keys.Length = 0, name, name & "(" & String.Join(",", keys) & ")")
    End Function

    ''' <summary>The parts of a dotted member path such as "pint(1).pflash2_(3).x(WATER)", each a name and its keys.</summary>
    Private Shared Function SplitPath(ByVal path As String) As List(Of (Name As String, Keys As Object()))
        Return Regex.Matches(path, "([^.(]+)(?:\(([^)]*)\))?").Cast(Of Match)().Select(
            Function(m) (m.Groups(1).Value.Trim(), If(m.Groups(2).Success,
                m.Groups(2).Value.Split(","c).Select(Function(k) CObj(k.Trim().Trim(""""c))).ToArray(), {}))).ToList()
    End Function

    ''' <summary>The member at a dotted path below this node, such as "Val.npts".</summary>
    Public Function Resolve(ByVal path As String) As Object
        Dim found As Object = Me
        For Each part In SplitPath(path)
            found = CType(found, Node).Member(part.Name, part.Keys)
        Next
        Return found
    End Function

    ''' <summary>
    ''' Sets the member at the path from its text in a flowsheet file, making the nodes on the way:
    ''' "value | choice, ..." is a parameter, a number with an optional unit a real variable, any
    ''' other text a parameter; "Components" lists a component list's components.
    ''' </summary>
    Friend Sub Assign(ByVal path As String, ByVal text As String)
        Dim parts = SplitPath(path)
        Dim owner As Node = Me
        For Each part In parts.Take(parts.Count - 1)
            Dim key As String = MemberKey(part.Name, part.Keys)
            If owner.Members(key) Is Nothing Then owner.Members(key) = New Node
            If TypeOf owner.Members(key) Is Parameter Then
                CType(owner.Members(key), Parameter).Components.AddRange(SplitList(text))
                Return
            End If
            owner = owner.Members(key)
        Next
        owner.Members(MemberKey(parts.Last.Name, parts.Last.Keys)) = ParseValue(text)
    End Sub

    Private Shared Function SplitList(ByVal text As String) As IEnumerable(Of String)
        Return text.Split(","c).Select(Function(item) item.Trim())
    End Function

    Private Shared Function ParseValue(ByVal text As String) As Object
        Dim bar As Integer = text.IndexOf("|"c)
        If bar >= 0 Then
            Dim choice As New Parameter With {.Value = text.Substring(0, bar).Trim()}
            choice.ValidValues.AddRange(SplitList(text.Substring(bar + 1)))
            Return choice
        End If
        Dim words() As String = text.Split({" "c}, 2)
        Dim number As Double
        If Not Double.TryParse(words(0), NumberStyles.Float, CultureInfo.InvariantCulture, number) Then Return New Parameter With {.Value = text}
        Dim unit As String = If(words.Length = 2, words(1).Trim(), "")
        Dim variable As New RealVariable(QuantityOf(unit), unit)
        variable.Value("CurrentUnits") = number
        Return variable
    End Function

    ''' <summary>Adds a line for each member below this node, as a flowsheet file holds it.</summary>
    Friend Sub Write(ByVal path As String, ByVal lines As List(Of String))
        For Each entry As DictionaryEntry In Members
            Dim memberPath As String = path & "." & CStr(entry.Key)
            If TypeOf entry.Value Is Node Then
                CType(entry.Value, Node).Write(memberPath, lines)
            Else
                lines.Add(memberPath & " = " & entry.Value.ToString())
            End If
            If TypeOf entry.Value Is Parameter AndAlso CType(entry.Value, Parameter).Components.Count > 0 Then
                lines.Add(memberPath & ".Components = " & String.Join(", ", CType(entry.Value, Parameter).Components))
            End If
        Next
    End Sub
End Class

''' <summary>A block of the flowsheet: its name and type, with its variables as members.</summary>
Public Class Block
    Inherits Node

    Public ReadOnly Property Name As String
    Public Property TypeName As String
    Public ReadOnly Property Flowsheet As Flowsheet

    Public Sub New(ByVal name As String, ByVal typeName As String, ByVal flowsheet As Flowsheet)
        Me.Name = name
        Me.TypeName = typeName
        Me.Flowsheet = flowsheet
    End Sub

    ''' <summary>The block's path, which is its name: hierarchies are not modelled.</summary>
    Public Function GetPath() As String
        Return Name
    End Function

    Public ReadOnly Property Application As HostApplication
        Get
            Return Flowsheet.Application
        End Get
    End Property

    ''' <summary>The open document, which here is the simulation.</summary>
    Public ReadOnly Property activedocument As Simulation
        Get
            Return Flowsheet.Application.Simulation
        End Get
    End Property
End Class

''' <summary>A material stream, from the outlet of one block (none for a feed) to the inlet of another.</summary>
Public Class Stream
    Inherits Block

    Public Property From As Block
    Public Property [To] As Block

    Public Sub New(ByVal name As String, ByVal flowsheet As Flowsheet)
        MyBase.New(name, "MaterialStream", flowsheet)
    End Sub

    Public ReadOnly Property inputconnected As Boolean
        Get
            Return From IsNot Nothing
        End Get
    End Property

    Public ReadOnly Property InputblockPort As Port
        Get
            Return New Port(From)
        End Get
    End Property

    Public ReadOnly Property outputConnected As Boolean
        Get
            Return [To] IsNot Nothing
        End Get
    End Property

    Public ReadOnly Property OutputblockPort As Port
        Get
            Return New Port([To])
        End Get
    End Property
End Class

''' <summary>The end of a stream at a block.</summary>
Public Class Port
    Public ReadOnly Property Parent As Block

    Public Sub New(ByVal parent As Block)
        Me.Parent = parent
    End Sub
End Class

Public Class HostApplication
    Public ReadOnly Property Simulation As Simulation

    Public Sub New(ByVal flowsheet As Flowsheet)
        Simulation = New Simulation(flowsheet)
    End Sub

    ''' <summary>Shows a message to the user, here on standard output.</summary>
    Public Sub Msg(ByVal text As String)
        Console.WriteLine(text)
    End Sub
End Class

''' <summary>The simulation. Its solver is not rebuilt: a run only records itself.</summary>
Public Class Simulation
    Public Property Degrees As Integer
    Public Property RunMode As String = "Dynamic"
    Public Property Successful As Boolean = True
    Public ReadOnly Property Flowsheet As Flowsheet
    ''' <summary>The run mode of each run made.</summary>
    Public ReadOnly Property Runs As New List(Of String)

    Public Sub New(ByVal flowsheet As Flowsheet)
        Me.Flowsheet = flowsheet
    End Sub

    Public Sub Run(ByVal wait As Boolean)
        Runs.Add(RunMode)
        Flowsheet.Application.Msg(RunMode & " run")
    End Sub
End Class
