''' <summary>
''' Values of CSeccio.K1 that POSTit's drawing compares by name: 5 is the circle, whose depth is its
''' diameter K2, and 6 the generic section, drawn with a fixed depth of 0.3.
''' </summary>
Public Enum TipusSeccio As Long
    Circular = 5
    Generica = 6
End Enum
