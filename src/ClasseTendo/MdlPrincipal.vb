' Entry point that configures one module-level CTendo: it adds two points to the tendon's point
' collection, then sets discretisation, friction coefficients, post-tensioning force, Simpson
' subdivisions, wedge penetration, active steel section and modulus, integration precision and
' tensioning-side flags. Main only assigns these values and reads no result back.
Option Explicit On
Imports ClasseFormigó
Imports Clase_Seccio


Module MdlPrincipal

    Const Pi As Double = 3.14159265

    ''' <summary>
    ''' Held at module level, so the tendon configured by main outlives the call.
    ''' </summary>
    Dim Tendo1 As New CTendo

    Sub main()
        Dim SeccioDeFormigo As New CColFormigó
        Dim Inercies(1, 1), m(1, 1), g(1, 1), FFS(1, 1) As Double
        Dim m0, x As Long
        Dim sr As System.IO.StreamWriter

        Tendo1.EntrarDinsDeLaColeccioDePunts.AfegirPunt(0, 0, 0, -0.6, 1 / 2)
        Tendo1.EntrarDinsDeLaColeccioDePunts.AfegirPunt(10, 0, 0, 0.6, 1 / 2)

        Tendo1.NombreDePuntsEnQueEsDiscretitzaElTendo = 51

        Tendo1.CoeficientDeFriccioEnCorba = 0.2
        Tendo1.CoeficientDeFriccioParasitEnRecta = 0.0013

        Tendo1.ForçaPosttesatInicial = 2.34 * 10 ^ 7
        Tendo1.NumeroDePartsADividirPerFerSimpson = 20

        Tendo1.PenetracioDeCuñaSegonsFabricant = 0.001

        Tendo1.SeccioArmaduraActiva = 0.018473
        Tendo1.ModulElasticitatDeLaArmaduraActiva = 2 * 10 ^ 5

        Tendo1.PrecisioIntegral = 0.001
        Tendo1.NumeroDePartsADividirPerFerSimpson = 20
        ' Tensioning is one-sided from the right end, so both two-sided options stay False.
        Tendo1.TesatDesDeUnSolCostat = True
        Tendo1.TesatCostatDret = True
        Tendo1.TesatCostatEsquerra = False
        Tendo1.SiTesatDosCostatsTraçatSimetric = False
        Tendo1.SiTesatDosCostatsTesatSimultani = False
    End Sub


End Module
