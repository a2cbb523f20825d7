' Part of the stand-in for the simulation host: see Program.vb.

''' <summary>The units of each quantity the panels show; the first unit of a quantity is its base unit.</summary>
Public Module UnitTable
    ''' <summary>A value in Unit times Factor plus Offset is the value in the base unit.</summary>
    Private ReadOnly Units As (Unit As String, Quantity As String, Factor As Double, Offset As Double)() = {
        ("bar", "Pressure", 1, 0), ("Pa", "Pressure", 0.00001, 0), ("kPa", "Pressure", 0.01, 0),
        ("MPa", "Pressure", 10, 0), ("atm", "Pressure", 1.01325, 0), ("psi", "Pressure", 0.0689475729, 0),
        ("m", "Length", 1, 0), ("cm", "Length", 0.01, 0), ("mm", "Length", 0.001, 0),
        ("in", "Length", 0.0254, 0), ("ft", "Length", 0.3048, 0),
        ("kmol/hr", "MolarFlow", 1, 0), ("kmol/s", "MolarFlow", 3600, 0), ("mol/s", "MolarFlow", 3.6, 0),
        ("lbmol/hr", "MolarFlow", 0.45359237, 0),
        ("kg/hr", "MassFlow", 1, 0), ("kg/s", "MassFlow", 3600, 0), ("t/hr", "MassFlow", 1000, 0), ("lb/hr", "MassFlow", 0.45359237, 0),
        ("kg/m3", "MassDensity", 1, 0), ("g/cm3", "MassDensity", 1000, 0), ("lb/ft3", "MassDensity", 16.018463, 0),
        ("m3/hr", "VolumetricFlow", 1, 0), ("m3/s", "VolumetricFlow", 3600, 0), ("l/min", "VolumetricFlow", 0.06, 0),
        ("gal/min", "VolumetricFlow", 0.227124707, 0),
        ("K", "Temperature", 1, 0), ("C", "Temperature", 1, 273.15), ("F", "Temperature", 5 / 9, 255.372222222),
        ("%", "Percent", 1, 0), ("fraction", "Percent", 100, 0)}

    ''' <summary>The quantity the unit measures, or Nothing when it is no unit of the table.</summary>
    Public Function QuantityOf(ByVal unit As String) As String
        Return Units.FirstOrDefault(Function(u) u.Unit = unit).Quantity
    End Function

    Public Function UnitsOf(ByVal quantity As String) As List(Of String)
        Return Units.Where(Function(u) u.Quantity = quantity).Select(Function(u) u.Unit).ToList()
    End Function

    ''' <summary>
    ''' Converts a value in the given unit of the quantity to its base unit and back; any other unit
    ''' leaves it as it is.
    ''' </summary>
    Public Function ToBase(ByVal value As Double, ByVal unit As String, ByVal quantity As String) As Double
        Dim entry = Conversion(unit, quantity)
        Return value * entry.Factor + entry.Offset
    End Function

    Public Function FromBase(ByVal value As Double, ByVal unit As String, ByVal quantity As String) As Double
        Dim entry = Conversion(unit, quantity)
        Return (value - entry.Offset) / entry.Factor
    End Function

    Private Function Conversion(ByVal unit As String, ByVal quantity As String) As (Factor As Double, Offset As Double)
        Dim entry = Units.FirstOrDefault(Function(u) u.Unit = unit AndAlso u.Quantity = quantity)
        Return If(entry.Unit Is Nothing, (1.0, 0.0), (entry.Factor, entry.Offset))
    End Function
End Module
