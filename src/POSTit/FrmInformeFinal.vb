Imports Microsoft.Office.Interop
''' <summary>
''' Report window, opened from the results window (Informe ▸ Generar informe). It asks for the
''' project's name and the file, and has Word write there the project's data and the results that
''' the charts show.
''' </summary>
Public Class FrmInformeFinal

    ''' <summary>
    ''' The project name goes into a module variable that is used both as the default file name and
    ''' in the report's first line. If the save dialog is cancelled, this window stays open with the
    ''' name kept.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        m_NomDelProjecteFinal = TextBox1.Text
        SaveFileDialog1.Filter = "Document de Word (*.doc)|*.doc"
        SaveFileDialog1.FileName = m_NomDelProjecteFinal
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' The wait cursor is not reset, because the window closes as soon as the report has been
        ' written.
        Me.Cursor = Cursors.WaitCursor
        GenerarInforme(SaveFileDialog1.FileName)
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Word writes the report in a new document and saves it as NomFitxer.
    ''' </summary>
    Friend Sub GenerarInforme(ByVal NomFitxer As String)
        Dim Informe As Word.Document
        Dim i As Integer

        ' CreateObject starts a separate Word instance and keeps it in DocWord. Documents.Add
        ' makes the new document the active one, so the text Escriure types at DocWord.Selection
        ' lands in that document.
        DocWord = CreateObject("Word.Application")
        Informe = DocWord.Documents.Add()

        ' Each Escriure call adds one paragraph, so Escriure("") leaves a blank line between
        ' sections.
        Escriure("WinPOST - INFORME DEL PROJECTE " & m_NomDelProjecteFinal)
        Escriure("")
        Escriure("MATERIALS")
        Escriure("Formigons: nom, Ex [Pa], fck [Pa]")
        ' ClasseFormigo(i) takes items by 0-based position up to count − 1, so an empty collection
        ' writes only its header line.
        For i = 0 To ClasseFormigo.ComptarNumeroDeMaterials - 1
            With ClasseFormigo(i)
                Escriure(.NomFormigo & vbTab & .ModulEx & vbTab & .fckA28Dies)
            End With
        Next
        Escriure("Acers actius: nom, Ep [Pa], fpk [Pa], relaxació 80% [%]")
        For i = 0 To ClasseAcerActiu.ComptarNumeroDeMaterials - 1
            With ClasseAcerActiu(i)
                Escriure(.NomAcerActiu & vbTab & .ModulDeformacio & vbTab & .fpk & vbTab & .Delta80)
            End With
        Next
        Escriure("Acers passius: nom, Es [Pa], fyk [Pa]")
        For i = 0 To ClasseAcerPassiu.ComptarNumeroDeMaterials - 1
            With ClasseAcerPassiu(i)
                Escriure(.NomAcerPassiu & vbTab & .ModulDeformacio & vbTab & .fyk)
            End With
        Next
        Escriure("")
        Escriure("SECCIONS: nom, àrea [cm2], perímetre [cm], cdg [cm], Iy [cm4], Iz [cm4]")
        For i = 0 To ClasseSeccions.ComptarNumeroDeSeccions - 1
            With ClasseSeccions(i)
                ' The format "0.##" prints at most two decimals and drops trailing zeros: 12.5
                ' prints as 12.5 and 3 prints as 3.
                Escriure(.Denominacio & vbTab & Format(.Area, "0.##") & vbTab & Format(.Perimetre, "0.##") & vbTab & Format(.CentreDeGravetatZ, "0.##") & vbTab & Format(.InerciaY, "0.##") & vbTab & Format(.InerciaZ, "0.##"))
            End With
        Next
        Escriure("")
        Escriure("TRAMS: tram, longitud [m], material, secció")
        For i = 0 To Trams.ComptarNumeroDeTrams - 1
            With Trams(i)
                Escriure(.Denominacio & vbTab & .Longitud & vbTab & .Material.NomFormigo & vbTab & .Seccio.Denominacio)
            End With
        Next
        Escriure("NUSOS: nus, tipus")
        For i = 0 To Nusos.ComptarNumeroDeNusos - 1
            ' Nodes are written as their 1-based position followed by their type, with no name of
            ' their own.
            Escriure(i + 1 & vbTab & Nusos(i).Tipus)
        Next
        Escriure("")
        Escriure("TENDÓ: tram, x [m], z [m], pendent, distància al punt d'inflexió")
        For i = 0 To PuntDinsTram.ComptarNumeroDePunts - 1
            With PuntDinsTram(i)
                ' The point dialogs show the slope negated and the inflexion distance in %, but
                ' here both are written exactly as stored.
                Escriure(.Tram.Denominacio & vbTab & Format(.CoordenadaX, "0.###") & vbTab & Format(.CoordenadaZ, "0.###") & vbTab & Format(.Pendent, "0.####") & vbTab & Format(.DistanciaPuntInflexio, "0.###"))
            End With
        Next
        Escriure("")
        Escriure("DADES DE POSTESSAT")
        Escriure("Coeficient de fricció en corba" & vbTab & m_CoeficientDeFriccioEnCorba)
        Escriure("Coeficient de fricció paràsit [1/m]" & vbTab & m_CoeficientDeFriccioParasitEnRecta)
        ' Any state other than the right-side flag being set, including neither flag set, is
        ' reported as the left side.
        Escriure("Tesat" & vbTab & If(m_TesatCostatDret, "costat dret", "costat esquerre"))
        ' The force shown is the one for the same side as the line above. After FrmDadesTendo's
        ' Acceptar both sides hold the same value.
        Escriure("Força de tesat [N]" & vbTab & If(m_TesatCostatDret, m_ForçaPosttesatInicialCostatDret, m_ForçaPosttesatInicialCostatEsquerra))
        Escriure("Penetració de falca [m]" & vbTab & m_PenetracioDeCuñaSegonsFabricant)
        Escriure("Secció d'armadura activa [m2]" & vbTab & m_SeccioArmaduraActiva)
        ' This is the name of the steel whose index FrmDadesTendo stored in m_AcerConcret.
        Escriure("Acer actiu" & vbTab & ClasseAcerActiu(m_AcerConcret).NomAcerActiu)
        Escriure("Mòdul d'elasticitat de l'armadura activa [Pa]" & vbTab & m_ModulElasticitatDeLaArmaduraActiva)
        Escriure("Coeficient de relaxació" & vbTab & m_CoeficientRelaxacioAcer)
        Escriure("Humitat relativa [%]" & vbTab & m_HumitatRelativa)
        Escriure("Edat de posada en càrrega [dies]" & vbTab & m_EdatDePostEnCarrega)
        Escriure("Edat de començament de la retracció [dies]" & vbTab & m_EdatComençamentRetraccio)
        Escriure("Edat a estudiar [dies]" & vbTab & m_EdatAEstudiar)
        Escriure("Coeficient d'envelliment" & vbTab & m_CoeficientEnvelliment)
        Escriure("")
        Escriure("RESULTATS")
        ' A factor of 0.001 turns N into kN, and N/m into kN/m for the equivalent forces: 250000 N
        ' prints as 250.
        EscriureTaula("PÈRDUES PER FREGAMENT: x [m], P [KN]", MatriuPerduesFregament, 0.001)
        EscriureTaula("PÈRDUES INSTANTÀNIES: x [m], P [KN]", MatriuPerduesInstantanies, 0.001)
        EscriureTaula("PÈRDUES DIFERIDES: x [m], P [KN]", MatriuPerduesDiferides, 0.001)
        EscriureTaula("PÈRDUES TOTALS: x [m], P [KN]", MatriuPerduesTotals, 0.001)
        EscriureTaula("FORCES ROMANENTS DESPRÉS del FREGAMENT: x [m], F [KN]", MatriuForcesRemanentsDespresFregament, 0.001)
        EscriureTaula("FORCES ROMANENTS INSTANTÀNIES: x [m], F [KN]", MatriuForcesRemanentsDespresFregamentIPenetracio, 0.001)
        EscriureTaula("FORCES ROMANENTS FINALS: x [m], F [KN]", MatriuDeForcesFinals, 0.001)
        EscriureTaula("FORCES EQUIVALENTS: x [m], F [KN/m]", MatriuDeForcesEquivalents, 0.001)
        ' A factor of 100 turns a fraction of fpk into a percentage: 0.72 prints as 72.
        EscriureTaula("TENSIÓ FINAL del TENDÓ: x [m], % fpk", MatriuTanPerUfpk, 100)
        ' EscriureTaula writes every column after x, so these time tables give one column for each
        ' age in their titles.
        EscriureTaula("FORCES ROMANENTS al LLARG del TEMPS: x [m], F [KN] a 1 mes, 3 mesos, 1 any i 100 anys", MatriuForcesRemanentsAlLargDelTemps, 0.001)
        EscriureTaula("PÈRDUES al LLARG del TEMPS: x [m], P [KN] a 1 mes, 3 mesos, 1 any i 100 anys", MatriuPerduesFinalsAlLlargDelTemps, 0.001)
        EscriureTaula("FORCES EQUIVALENTS al LLARG del TEMPS: x [m], F [KN/m] a 1 mes, 3 mesos, 1 any i 100 anys", MatriuDeForcesEquivalentsFuncioTemps, 0.001)

        ' Closing the document and then calling Quit releases the Word instance started above.
        Informe.SaveAs(NomFitxer)
        Informe.Close()
        DocWord.Quit()
    End Sub

    Private Sub Escriure(ByVal Text As String)
        ' TypeParagraph comes after TypeText, so each text ends in its own paragraph and the next
        ' call starts on a new one.
        DocWord.Selection.TypeText(Text)
        DocWord.Selection.TypeParagraph()
    End Sub

    ''' <summary>
    ''' One row per point: column 0 is x in m, the other columns are multiplied by Factor, as the
    ''' charts scale them.
    ''' </summary>
    Private Sub EscriureTaula(ByVal Titol As String, ByVal Matriu As Double(,), ByVal Factor As Double)
        Dim Fila As String
        Dim i, j As Integer

        Escriure("")
        Escriure(Titol)
        ' Rows run from 0 to the first upper bound. Column 0 is written unscaled with up to three
        ' decimals, and columns 1 to the second upper bound are scaled by Factor. With Factor
        ' 0.001, the row (2.5, 250000) becomes "2.5", a tab, then "250".
        For i = 0 To UBound(Matriu, 1)
            Fila = Format(Matriu(i, 0), "0.###")
            For j = 1 To UBound(Matriu, 2)
                Fila = Fila & vbTab & Format(Matriu(i, j) * Factor, "0.##")
            Next
            Escriure(Fila)
        Next
    End Sub
End Class
