''' <summary>
''' Values of CSeccio.K1 that 011's drawing compares by name. They are the codes the rest of 011
''' tests as numbers for the same decision: 5 takes K2 / 100 as the depth, 6 a fixed depth of 0.3.
''' In CSeccio itself 5 is the circle and 6 the generic section.
''' </summary>
Public Enum TipusSeccio As Long
    Rectangular = 5
    Parabòlica = 6
End Enum
