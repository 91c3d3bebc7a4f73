' Builds a sample beam from one concrete and one T section, splits it into five consecutive trams
' from x = 0 to 19, then asks CBiga for the moment at x = 5.435.
Imports ClasseFormigó

Module MdlPrincipal
    Dim ColSeccio As New Clase_Seccio.CColSeccio
    Dim ColFormigo As New ClasseFormigó.CColFormigó
    Dim Biga As New CBiga
    Sub main()
        Dim Moment As Double
        Dim Seccio As New Clase_Seccio.CSeccio
        Dim Formigo As New ClasseFormigó.CFormigó
        Dim MatrizRigidesaT(2, 2) As Double
        Dim LongitudTram, AreaSeccio As Double
        ColFormigo.DefinirMaterial("HA-25", 35000000, 0.2, 0, 0, 25000, 25000, 25000000, 33000000, 16670000, 0.25, 1.5)
        ColSeccio.AfegirSeccioEnTe("T", 9, 0.7, 0.3, 5)
        AreaSeccio = ColSeccio.EntrarDinsDelComponentDeLaColeccio(0).Area
        ' Takes the first entry of each collection, and the same section and concrete are passed
        ' to all five trams.
        Seccio = ColSeccio.EntrarDinsDelComponentDeLaColeccio(0)
        Formigo = ColFormigo.EntrarDinsDelComponentDeLaColeccio(0)
        ' Overhang from 0 to 1 with a free start and a fixed end. The next three trams are fixed
        ' at both ends, and the last, from 18 to 19, has a free end. The point 5.435 lies inside
        ' the tram from 1 to 7.
        Biga.EntrarDinsDeLaColeccioDeTrams.AfegirTram(0, 1, False, False, True, False, True, False, Seccio, Formigo)
        Biga.EntrarDinsDeLaColeccioDeTrams.AfegirTram(1, 7, False, True, False, False, True, False, Seccio, Formigo)

        Biga.EntrarDinsDeLaColeccioDeTrams.AfegirTram(7, 12, False, True, False, False, True, False, Seccio, Formigo)
        Biga.EntrarDinsDeLaColeccioDeTrams.AfegirTram(12, 18, False, True, False, False, True, False, Seccio, Formigo)
        Biga.EntrarDinsDeLaColeccioDeTrams.AfegirTram(18, 19, False, True, False, False, False, True, Seccio, Formigo)
        Moment = Biga.CalcularMomentEnQualsevolPuntDeLaBiga(5.435)
    End Sub

End Module
