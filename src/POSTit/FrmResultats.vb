''' <summary>
''' Results window with seven options: four loss graphs as radio buttons, and three remaining-force
''' graphs plus one equivalent-force graph as check boxes. The MouseClick handlers below make the
''' seven behave as one exclusive choice, and Button2 draws the chosen one in the separate Grafic1
''' window.
''' </summary>
Public Class FrmResultats

    ''' <summary>
    ''' This form owns Grafic1. Each Dibuixa click closes the previous instance and creates a new
    ''' one, so at most one graph window is open, and FormClosing closes it together with this form.
    ''' </summary>
    Public WithEvents Grafic1 As FrmGrafics.ClasseGrafics
    ''' <summary>
    ''' Set to True at the end of every Dibuixa click, even when no option is selected and the new
    ''' Grafic1 was never shown. Reset to False right after Grafic1 is closed.
    ''' </summary>
    Private m_HiHaDibiux As Boolean = False
    Public WithEvents FrmEspera As POSTit.FrmEspera

    'Subrutina del botó Sortir
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        'Tanquem la forma actual
        Me.Close()

    End Sub

    'Subrutina que s'activa al tancar la forma actual
    Private Sub FrmResultats_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Si m_HiHaDibiux es igual a True es que hi ha un gràfic dibuixat
        If m_HiHaDibiux = True Then

            'Tanquem la forma dels gràfics
            Grafic1.Close()

        End If


    End Sub

    'Subrutina que s'activa al carregar la forma actual
    Private Sub FrmResultats_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'TamanyGrupBox1 serà el tamany que prendrà el groupBox1
        Dim TamanyGrupBox1 As New Size

        'Localitzacio ABSOLUTA del groupBox - Localitzacio del controled relatiu a la posicio del pare, és a dir, de la forma mare.
        Dim LocalitzacioGrupBox1 As New Point

        'TamanyGrupBox2 serà el tamany que prendrà el groupBox2
        Dim TamanyGrupBox2 As New Size

        'Localitzacio ABSOLUTA del groupBox - Localitzacio del controled relatiu a la posicio del pare, és a dir, de la forma mare.
        Dim LocalitzacioGrupBox2 As New Point

        'TamanyGrupBox3 serà el tamany que prendrà el groupBox3
        Dim TamanyGrupBox3 As New Size

        'Localitzacio ABSOLUTA del groupBox - Localitzacio del controled relatiu a la posicio del pare, és a dir, de la forma mare.
        Dim LocalitzacioGrupBox3 As New Point

        'RespecteForma mare
        'Aquestes variables les inicialitzem a (0,0). PosicioInicialEnX i PosicioInicialEnY corresponen a les coordenades de la cantonada, la superior esquerra per
        'exemple, del groupBox.
        Dim PosicioInicialEnX As New Point
        Dim PosicioInicialEnY As New Point

        'Extraiem els valors de la llargada i l'alçada de la forma mare (inicial, no la canviarem),
        Dim LlargadaInicial As Double = Me.Width
        Dim AlçadaInicial As Double = Me.Height

        'Definim la mida i la posició dels groupBox; la seva amplada és la llargada de la forma dividida per 2.2.
        TamanyGrupBox1.Height = 156
        ' Only the widths follow the form size. Each box is the form width / 2.2, e.g. a 1100 px
        ' wide form gives 500 px boxes, together about 91 % of the width. Integer Size fields
        ' round the Double, so 1000 / 2.2 = 454.5 becomes 455.
        TamanyGrupBox1.Width = LlargadaInicial / 2.2
        LocalitzacioGrupBox1.X = 12
        LocalitzacioGrupBox1.Y = 27
        ' Heights and Y positions stay fixed, so the two columns only stretch sideways.
        GroupBox1.Size = TamanyGrupBox1
        GroupBox1.Location = LocalitzacioGrupBox1

        TamanyGrupBox2.Height = 90
        TamanyGrupBox2.Width = LlargadaInicial / 2.2
        ' Right column starts after the 12 px left margin, GroupBox1 and a 12 px gap, e.g. 500 +
        ' 24 = 524.
        LocalitzacioGrupBox2.X = TamanyGrupBox1.Width + 24
        LocalitzacioGrupBox2.Y = 27
        GroupBox2.Size = TamanyGrupBox2
        GroupBox2.Location = LocalitzacioGrupBox2

        TamanyGrupBox3.Height = 60
        TamanyGrupBox3.Width = LlargadaInicial / 2.2
        LocalitzacioGrupBox3.X = TamanyGrupBox1.Width + 24
        ' 123 = 27 + 90 + 6, which puts GroupBox3 6 px below GroupBox2 in the same column.
        LocalitzacioGrupBox3.Y = 123
        GroupBox3.Size = TamanyGrupBox3
        GroupBox3.Location = LocalitzacioGrupBox3

    End Sub

    'Subrutina del botó Sortir de la barra de menús
    Private Sub SortirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortirToolStripMenuItem.Click

        'Tanquem la forma actual
        Me.Close()

    End Sub

    'Subrutina que es produeix al clicar a sobre el botó Dibuixa
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        'Declarem les variables que utilitzarem més endavant
        Dim AlturaForma As Double
        ' The ElseIf chain below draws only the first checked option, in the order RadioButton1,
        ' 3, 4, 5, then CheckBox10, 9, 7, 11. When nothing is checked, Grafic1 is created and
        ' configured but never shown.
        Dim llargadaForma As Double
        Dim AlturaFinalDelMarc As Double
        Dim TamanyGrafic As New Size
        Dim LocalitzacioGrafic As New Point
        Dim TamanyGrafic2 As New Size
        Dim LocalitzacioGrafic2 As New Point
        Dim TamanyGrafic3 As New Size
        Dim LocalitzacioGrafic3 As New Point
        Dim llapisDeLesLiniesDelsEixosPrincipals As Pen
        ' Created with a transparent colour, so the X = 0 and Y = 0 lines are drawn but do not
        ' show on the black background.
        Dim LlapisDeLesLiniesXzeroiYzero As Pen
        Dim LlapisDeLesLiniesDeDivisionsXiY As Pen
        Dim LlapisDeLaLiniaDelGrafic As Pen

        'Extraiem els valors de l'alçada i la llargada de la forma
        AlturaForma = Me.Height
        llargadaForma = Me.Width

        'L'alçada del gràfic és l'altura de la forma dividida per 1.4.
        AlturaFinalDelMarc = AlturaForma / 1.4

        'Comprovem si ja hi ha un gràfic dibuixat
        If m_HiHaDibiux = True Then 'Si n'hi ha, el tanquem

            'Tanquem la forma Grafic1
            Grafic1.Close()
            ' Cleared straight after Close, so FormClosing does not close this instance again if
            ' the rest of the handler fails before a new graph is marked as drawn.
            m_HiHaDibiux = False

        End If

        'Instanciem de nou el membre de la classe
        Grafic1 = New FrmGrafics.ClasseGrafics()

        'RespecteForma mare
        Dim PosicioFinalEnY As Double
        Dim PosicioFinalEnX As Double

        'Tamany de Grafic
        'Definim la mida i la posició del Grafic, que ocupa la llargada de la forma menys 10 píxels.
        TamanyGrafic.Height = AlturaFinalDelMarc
        ' Height is the form height / 1.4, e.g. 700 px gives 500 px. Width minus 10 with X = 5
        ' leaves 5 px on each side. Every branch passes these same two values to DibuixarMatriu,
        ' so the drawing matches the window size.
        TamanyGrafic.Width = llargadaForma - 10
        LocalitzacioGrafic.X = 5
        ' 230 keeps the graph below the option groups, whose lowest edge is at 27 + 156 = 183. As
        ' a separate top-level window its Location is measured from the screen, not from this
        ' form's client area.
        LocalitzacioGrafic.Y = 230
        Grafic1.Size = TamanyGrafic
        Grafic1.Location = LocalitzacioGrafic

        'Li diem que el grafic no ha de tenir menú
        Grafic1.m_VolsMenuStrip = False

        'Podem anular la barra de títol
        Grafic1.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

        'Fem que la forma del gràfic quedi per sobre de les altres
        Grafic1.TopMost = True

        'Establim la posició en que apareixerà
        Grafic1.StartPosition = System.Windows.Forms.FormStartPosition.Manual

        ' Normal state together with the Manual start position set before Show makes the window
        ' keep the Size and Location given above instead of being maximised or recentred.
        Grafic1.WindowState = System.Windows.Forms.FormWindowState.Normal

        'PINZELLS I LLAPISOS

        'Color de fons negre
        Grafic1.BackColor = Color.Black

        'Creem el llapis que dibuixa les linies dels eixos principals
        llapisDeLesLiniesDelsEixosPrincipals = New Pen(Color.White)

        'Llindar del llapis que dibuixa les linies dels eixos
        llapisDeLesLiniesDelsEixosPrincipals.Width = 2

        'Creem un llapis transparent que s'utilitza per poder deixar invisibles les lïnies.
        LlapisDeLesLiniesXzeroiYzero = New Pen(Color.Transparent)

        'Llindar del llapis que dibuixa les linies dels eixos secundaris
        LlapisDeLesLiniesXzeroiYzero.Width = 1

        'Creem un llapis que utilitzarem per dibuixar les lïnies del mallat de Grafic1
        LlapisDeLesLiniesDeDivisionsXiY = New Pen(Color.LightGray)

        'Llindar del llapis que dibuixa les linies del mallat
        LlapisDeLesLiniesDeDivisionsXiY.Width = 1

        'Creem un llapis que utilitzarem per dibuixar la lïnia del propi gràfic
        LlapisDeLaLiniaDelGrafic = New Pen(Color.FromArgb(255, 187, 191, 0))

        'Llindar del llapis que dibuixa la linia del gràfic
        LlapisDeLaLiniaDelGrafic.Width = 2

        'CONFIGUREM LA CLASSE

        'Configurem l'estructura de la classe Grafic1:

        'Tipus de font
        Grafic1.FontDelTitol = New Font(New FontFamily("arial"), 20)
        ' Font sizes are in points. Title 20, axis titles 14 and division numbers 8.
        Grafic1.FontDeLesUnitats = New Font(New FontFamily("arial"), 14)
        Grafic1.FontDelsNumerosDeLesUnitats = New Font(New FontFamily("arial"), 8)

        'Pinzell per escriure
        Grafic1.PinzellDelTitol = Brushes.White
        Grafic1.PinzellDeLesUnitats = Brushes.White
        Grafic1.PinzellDelsNumerosDeLesUnitats = Brushes.White

        'Llapis per al dibuix de les linies dels eixos principals
        Grafic1.LlapisDeLesLiniesDelsEixosPrincipals = llapisDeLesLiniesDelsEixosPrincipals

        'Llapis per al dibuix de les linies dels eixos secundaris
        Grafic1.LlapisDeLesLiniesXzeroiYzero = LlapisDeLesLiniesXzeroiYzero

        'Llapis per al dibuix de les lïnies del mallat de Grafic1
        Grafic1.LlapisDeLesLiniesDeDivisionsXiY = LlapisDeLesLiniesDeDivisionsXiY

        'Llapis per al dibuix de les linies del propi gràfic
        Grafic1.LlapisDeLaLiniaDelGrafic = LlapisDeLaLiniaDelGrafic

        'MARC

        'Color de fons del gràfic
        Grafic1.Colordefons = Color.Black

        'Posicio inferior del marc en tant per u
        Grafic1.MargeInferiorDelRecuadreDelGrafic = 0.15

        'Tant per u que determina l'alçada del marc
        Grafic1.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7

        'Posicio esquerra del marc en %, un 15 % després de l'origen de coordenades
        Grafic1.MargeEsquerraDelRecuadreDelGrafic = 0.15

        'Percentatge que determina l'amplada del marc
        Grafic1.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7

        'GRAFIC (funció)

        'Percentatge que ocupa el gràfic dins del rectangle de Grafic1 respecte a Grafic
        Grafic1.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.8
        ' The curve takes 80 % of the frame height and 70 % of its width. The frame itself takes
        ' 70 % of the window each way, leaving 15 % on each side.
        Grafic1.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7

        'UNITATS

        'Percentatge que determinen la posició del titol
        Grafic1.TanPerUPerDefinirLaPosicioXDelTitol = 0.05
        Grafic1.TanPerUPerDefinirLaPosicioYDelTitol = 0.94

        'Percentatge que determinen la posició de les unitats al marc
        Grafic1.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.9
        ' These fractions place each axis title near the end of its own axis: the X title at 90 %
        ' across, the Y title at 7 % across.
        Grafic1.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.15
        Grafic1.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.07
        Grafic1.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.85

        'TITOL I UNITATS

        'Tamany de les lletres
        Grafic1.TanPerUPerDefinirLalçadaDelTitol = 0.03
        ' Text heights are fractions of the window, so letters grow and shrink with the graph
        ' size.
        Grafic1.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.02

        'MALLAT

        'Definim el valor de les divisions a utilitzar a Grafic1
        Grafic1.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.02

        '---------------------------------------------------------------------------------------------------

        'Pels diversos tipus de resultats es definiran tres coses amb les seves respectives variables
        '0- TítolDelGrafic
        '1- Unitats en els eixos X i Y
        '2- Matriu corresponent a cada tipus de resultat a representar via gràfica.

        'Si es vol pèrdues per fregament

        If RadioButton1.Checked = True Then

            'El títol del Grafic serà PÈRDUES PER FREGAMENT i les unitats del l'eix d'abcisses X [m] i les de l'eix d'ordenades ([N]
            Grafic1.TitolDelGrafic = "PÈRDUES PER FREGAMENT"
            ' Loss graphs label the Y axis P [N] and force graphs F [N]. The title, axis labels
            ' and matrix must all be set before DibuixarMatriu, which draws with whatever is
            ' assigned at that moment.
            Grafic1.TitolDeLeixX = "X [m]"
            Grafic1.TitolDeLeixY = "P [N]"

            'La matriu que s'ha de dibuixar correspon a MatriuPerduesFregament.
            'Cal ficar la matriu com a Object ja que Grafic1 ho espera així.
            Grafic1.MatriuADibuixar = MatriuPerduesFregament

            'Mostrem Grafic1
            Grafic1.Show()

            'Dibuixarà Grafic1 amb le configuració donada
            Grafic1.DibuixarMatriu(llargadaForma - 10, AlturaFinalDelMarc)

            'Si es vol pèrdues instantànies
        ElseIf RadioButton3.Checked = True Then

            'El títol de Grafic1 serà PÈRDUES INSTANTÀNIES i les unitats del l'eix d'abcisses X [m] i les de l'eix d'ordenades ([N].
            Grafic1.TitolDelGrafic = "PÈRDUES INSTANTÀNIES"
            Grafic1.TitolDeLeixX = "X [m]"
            Grafic1.TitolDeLeixY = "P [N]"

            'La matriu que s'ha de dibuixar correspon a MatriuPerduesInstantanies.
            'Cal ficar la matriu com a Object ja que Grafic1 ho espera així.
            Grafic1.MatriuADibuixar = MatriuPerduesInstantanies

            'Mostrem Grafic1
            Grafic1.Show()

            'Dibuixarà Grafic1 amb le configuració donada
            Grafic1.DibuixarMatriu(llargadaForma - 10, AlturaFinalDelMarc)

            'Si es vol pèrdues diferides
        ElseIf RadioButton4.Checked = True Then

            'El títol del Grafic serà PÈRDUES DIFERIDES i les unitats del l'eix d'abcisses X [m] i les de l'eix d'ordenades ([N].
            Grafic1.TitolDelGrafic = "PÈRDUES DIFERIDES"
            Grafic1.TitolDeLeixX = "X [m]"
            Grafic1.TitolDeLeixY = "P [N]"

            'La matriu que s'ha de dibuixar correspon a MatriuPerduesDiferides.
            'Cal ficar la matriu com a Object ja que Grafic1 ho espera així.
            Grafic1.MatriuADibuixar = MatriuPerduesDiferides

            'Mostrem Grafic1
            Grafic1.Show()

            'Dibuixarà Grafic1 amb le configuració donada
            Grafic1.DibuixarMatriu(llargadaForma - 10, AlturaFinalDelMarc)

            'Si es vol pèrdues totals
        ElseIf RadioButton5.Checked = True Then

            'El títol del Grafic serà PÈRDUES TOTALS i les unitats del l'eix d'abcisses X [m] i les de l'eix d'ordenades ([N].
            Grafic1.TitolDelGrafic = "PÈRDUES TOTALS"
            Grafic1.TitolDeLeixX = "X [m]"
            Grafic1.TitolDeLeixY = "P [N]"

            'La matriu que s'ha de dibuixar correspon a MatriuPerduesTotals.
            'Cal ficar la matriu com a Object ja que Grafic1 ho espera així.
            Grafic1.MatriuADibuixar = MatriuPerduesTotals

            'Mostrem Grafic1
            Grafic1.Show()

            'Dibuixarà Grafic1 amb le configuració donada
            Grafic1.DibuixarMatriu(llargadaForma - 10, AlturaFinalDelMarc)

            'ACABA EL BLOC SI ES VOLEN PÈRDUES


            'ELS SEGÜENTS BLOCS CORRESPONEN AL MENÚ DE FORCES REMANENTS

            'MatriuDeForcesRemanents

            'Si es vol forces remanents després fregament
        ElseIf CheckBox10.Checked = True Then

            'El títol del Grafic serà FORCES REMANENTS DESPRÉS DEL FREGAMENT i les unitats del l'eix d'abcisses X [m] i les de l'eix d'ordenades són [N].
            Grafic1.TitolDelGrafic = "FORCES REMANENTS DESPRÉS DEL FREGAMENT"
            Grafic1.TitolDeLeixX = "X [m]"
            Grafic1.TitolDeLeixY = "F [N]"

            'La matriu que s'ha de dibuixar correspon a MatriuForcesRemanentsDespresFregament.
            'Cal ficar la matriu com a Object ja que Grafic1 ho espera així.
            Grafic1.MatriuADibuixar = MatriuForcesRemanentsDespresFregament

            'Mostrem Grafic1
            Grafic1.Show()

            'Dibuixarà Grafic1 amb le configuració donada
            Grafic1.DibuixarMatriu(llargadaForma - 10, AlturaFinalDelMarc)


            'Si es vol forces remanents després fregament i, després, penetració de falques
        ElseIf CheckBox9.Checked = True Then

            'El títol del Grafic serà FORCES REMANENTS DESPRÉS DEL FREGAMENT i PENETRACIÓ DE FALQUES, les unitats del l'eix d'abcisses X [m] i les de l'eix d'ordenades [N].
            Grafic1.TitolDelGrafic = "FORCES REMANENTS DESPRÉS DEL FREGAMENT i PENETRACIÓ DE FALQUES"
            Grafic1.TitolDeLeixX = "X [m]"
            Grafic1.TitolDeLeixY = "F [N]"

            'La matriu que s'ha de dibuixar correspon a MatriuForcesRemanentsDespresFregamentIPenetracio.
            'Cal ficar la matriu com a Object ja que Grafic1 ho espera així.
            Grafic1.MatriuADibuixar = MatriuForcesRemanentsDespresFregamentIPenetracio

            'Mostrem Grafic1
            Grafic1.Show()

            'Dibuixarà Grafic1 amb le configuració donada
            Grafic1.DibuixarMatriu(llargadaForma - 10, AlturaFinalDelMarc)

            'Si es vol forces remanents finals
        ElseIf CheckBox7.Checked = True Then

            'El títol de Grafic1 serà FORCES REMANENTS TOTALS i les unitats del l'eix d'abcisses X [m] i les de l'eix d'ordenades són [N].
            Grafic1.TitolDelGrafic = "FORCES REMANENTS TOTALS"
            Grafic1.TitolDeLeixX = "X [m]"
            Grafic1.TitolDeLeixY = "F [N]"

            'La matriu que s'ha de dibuixar correspon a MatriuDeForcesFinals.
            'Cal ficar la matriu com a Object ja que Grafic1 ho espera així.
            Grafic1.MatriuADibuixar = MatriuDeForcesFinals

            'Mostrem Grafic1
            Grafic1.Show()

            'Dibuixarà Grafic1 amb le configuració donada
            Grafic1.DibuixarMatriu(llargadaForma - 10, AlturaFinalDelMarc)

            'MatriuDeForcesEquivalents
        ElseIf CheckBox11.Checked = True Then

            'El títol de Grafic1 serà FORCES EQUIVALENTS i les unitats del l'eix d'abcisses X [m] i les de l'eix d'ordenades són [N].
            Grafic1.TitolDelGrafic = "FORCES EQUIVALENTS"
            Grafic1.TitolDeLeixX = "X [m]"
            Grafic1.TitolDeLeixY = "F [N]"

            'La matriu que s'ha de dibuixar correspon a MatriuDeForcesEquivalents.
            'Cal ficar la matriu com a Object ja que Grafic1 ho espera així.
            Grafic1.MatriuADibuixar = MatriuDeForcesEquivalents

            'Mostrem Grafic1
            Grafic1.Show()

            'Dibuixarà Grafic1 amb le configuració donada
            Grafic1.DibuixarMatriu(llargadaForma - 10, AlturaFinalDelMarc)

        End If

        'Si hem arribat aquí és que ja hi ha hagut una primera iteració pel dibuix del Grafic1
        m_HiHaDibiux = True

    End Sub

    'Subrutina que es produeix al fer un clic sobre la caixa RadioButton1
    Private Sub RadioButton1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButton1.MouseClick

        'Podem deseleccionar tots els CheckBox del grup de forces remanents, i les forces equivalents
        CheckBox10.Checked = False
        ' The radio buttons already exclude each other inside GroupBox1. Clearing the four check
        ' boxes extends that exclusion to the force options. MouseClick is raised only by the
        ' mouse, so a choice made with the keyboard leaves the others checked, and the ElseIf
        ' order in Button2_Click then decides which is drawn.
        CheckBox11.Checked = False
        CheckBox7.Checked = False
        CheckBox9.Checked = False

    End Sub

    'Subrutina que es produeix al fer un clic sobre la caixa RadioButton3
    Private Sub RadioButton3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButton3.MouseClick

        'Podem deseleccionar tots els CheckBox del grup de forces remanents, i les forces equivalents
        CheckBox10.Checked = False
        CheckBox11.Checked = False
        CheckBox7.Checked = False
        CheckBox9.Checked = False

    End Sub

    'Subrutina que es produeix al fer un clic sobre la caixa RadioButton4
    Private Sub RadioButton4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButton4.MouseClick

        'Podem deseleccionar tots els CheckBox del grup de forces remanents, i les forces equivalents
        CheckBox10.Checked = False
        CheckBox11.Checked = False
        CheckBox7.Checked = False
        CheckBox9.Checked = False

    End Sub

    'Subrutina que es produeix al fer un clic sobre la caixa RadioButton5
    Private Sub RadioButton5_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButton5.MouseClick

        'Podem deseleccionar tots els CheckBox del grup de forces remanents, i les forces equivalents
        CheckBox10.Checked = False
        CheckBox11.Checked = False
        CheckBox7.Checked = False
        CheckBox9.Checked = False

    End Sub

    'Subrutina que es produeix al fer un clic sobre la caixa CheckBox10
    Private Sub CheckBox10_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBox10.MouseClick

        'Podem deseleccionar tots els RadioButton de les pèrdues
        RadioButton1.Checked = False
        ' Check boxes do not exclude each other by themselves, so each one clears all four radio
        ' buttons and the other three boxes. Clicking an already checked box unchecks it, which
        ' leaves nothing selected and makes Dibuixa draw nothing.
        RadioButton3.Checked = False
        RadioButton4.Checked = False
        RadioButton5.Checked = False
        'Deseleccionem les altres caixes de verificació
        CheckBox11.Checked = False
        CheckBox7.Checked = False
        CheckBox9.Checked = False

    End Sub

    'Subrutina que es produeix al fer un clic sobre la caixa CheckBox11
    Private Sub CheckBox11_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBox11.MouseClick

        'Podem deseleccionar tots els RadioButton de les pèrdues
        RadioButton1.Checked = False
        RadioButton3.Checked = False
        RadioButton4.Checked = False
        RadioButton5.Checked = False
        'Deseleccionem les altres caixes de verificació
        CheckBox10.Checked = False
        CheckBox7.Checked = False
        CheckBox9.Checked = False

    End Sub

    'Subrutina que es produeix al fer un clic sobre la caixa CheckBox9
    Private Sub CheckBox9_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBox9.MouseClick

        'Podem deseleccionar tots els RadioButton de les pèrdues
        RadioButton1.Checked = False
        RadioButton3.Checked = False
        RadioButton4.Checked = False
        RadioButton5.Checked = False
        'Deseleccionem les altres caixes de verificació
        CheckBox11.Checked = False
        CheckBox7.Checked = False
        CheckBox10.Checked = False

    End Sub

    'Subrutina que es produeix al fer un clic sobre la caixa CheckBox7
    Private Sub CheckBox7_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBox7.MouseClick

        'Podem deseleccionar tots els RadioButton de les pèrdues
        RadioButton1.Checked = False
        RadioButton3.Checked = False
        RadioButton4.Checked = False
        RadioButton5.Checked = False
        'Deseleccionem les altres caixes de verificació
        CheckBox11.Checked = False
        CheckBox10.Checked = False
        CheckBox9.Checked = False
    End Sub

End Class
