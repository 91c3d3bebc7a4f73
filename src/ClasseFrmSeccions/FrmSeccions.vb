''' <summary>
''' The form owns the section collection Seccio and mirrors it in TreeView1 as one root node per
''' section, in the same order. Edit, delete and AfterSelect all use SelectedNode.Index as the
''' collection index, so any change to one must be made to the other at the same position. The type
''' code K1 runs from 1 to 6, and its icon is image K1 - 1 in ImageList1.
''' </summary>
Public Class FrmSeccions
    'INICIALITZACIÓ DEL OBJECTE DE LA CLASSE COLECCIÓ SECCIONS "Seccio"
    Public Seccio As New Clase_Seccio.CColSeccio

    'Definir una variable per saber quan estem editant una secció
    Public m_EstemEditant As Boolean = False
    ''' <summary>
    ''' Copied from the delete warning form in its FormClosing handler, so that
    ''' FrmAvisEsborrar_FormClosed, which fires afterwards, can read it.
    ''' </summary>
    Public EsAcceptatEsborrar As Boolean

    'DECLARAR VARIABLE INTERIOR
    Public m_iEsborrar As Integer

    'Forms auxiliars
    Private WithEvents FrmAvisEsborrar As FrmAvisEsborrar
    ''' <summary>
    ''' These fields are declared WithEvents. Assigning a new instance to one of them moves the
    ''' Handles clauses below onto that instance, and the previous instance stops raising events
    ''' into this class.
    ''' </summary>
    Private WithEvents FrmSecQuadrada As FrmSecQuadrada
    Private WithEvents FrmSecTe As FrmSecTe
    Private WithEvents FrmSecTeCartela As FrmSecTeCartela
    Private WithEvents FrmSecI As FrmSecI
    Private WithEvents FrmSecCircular As FrmSecCircular
    Private WithEvents FrmSecGenerica As FrmSecGenerica
    Private WithEvents FrmAvisDades As FrmAvisDades
    Private WithEvents FrmAvisEditar As FrmAvisEditar
    Private WithEvents FrmAvisNom As FrmAvisNom
    Private WithEvents FrmAvis As FrmAvis
    Private WithEvents FrmAvis2 As FrmAvis2
    Private WithEvents FrmAvis3 As FrmAvis3
    Private WithEvents FrmAvis4 As FrmAvis4
    Private WithEvents FrmAvis5 As FrmAvis5
    Private WithEvents FrmAvis6 As FrmAvis6

    'Declarar variable global de valor 6 tipus de seccions acceptades
    Public m_TotAcceptat As Boolean = False

    ''' <summary>
    ''' Closes without setting m_TotAcceptat, so the caller sees False and can tell this exit apart
    ''' from Acceptar.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The Afegir wrappers append to the end of Seccio. The new section's index equals the previous
    ''' count, which is where ActualitzarTreeview puts its node.
    ''' </summary>
    Public Sub AfegirSeccioQuadrada(ByVal DenominacioSeccio As String, ByVal Base As Double, ByVal Alçada As Double)
        'Insertar Seccions Quadrades amb els seus corresponents paràmetres
        Seccio.AfegirSeccioQuadrada(DenominacioSeccio, Base, Alçada)
    End Sub
    Public Sub AfegirSeccioEnTe(ByVal DenominacioSeccio As String, ByVal Amplada As Double, ByVal Alçada As Double, ByVal EspessorAla As Double, ByVal EspessorAnima As Double)
        'Insertar Seccions en Té amb els seus corresponents paràmetres
        Seccio.AfegirSeccioEnTe(DenominacioSeccio, Amplada, Alçada, EspessorAla, EspessorAnima)
    End Sub
    Public Sub AfegirSeccioEnTeAmbCartela(ByVal DenominacioSeccio As String, ByVal Amplada As Double, ByVal Alçada As Double, ByVal EspessorAlaSuperior As Double, ByVal EspessorAlaInferior As Double, ByVal EspessorAnima As Double, ByVal VolAlaInferior As Double)
        'Insertar Seccions en Té amb Cartela amb els seus corresponents paràmetres
        Seccio.AfegirSeccioEnTeAmbCartela(DenominacioSeccio, Amplada, Alçada, EspessorAlaSuperior, EspessorAlaInferior, EspessorAnima, VolAlaInferior)
    End Sub
    Public Sub AfegirSeccioEnI(ByVal DenominacioSeccio As String, ByVal Amplada As Double, ByVal Alçada As Double, ByVal VolAlaSuperior As Double, ByVal VolAlaInferior As Double, ByVal EspessorAlaSuperior As Double, ByVal EspessorAlaInferior As Double, ByVal EspessorAnima As Double, ByVal AmpladaInferior As Double)
        'Insertar Seccions en I amb els seus corresponents paràmetres
        Seccio.AfegirSeccioEnI(DenominacioSeccio, Amplada, Alçada, VolAlaSuperior, VolAlaInferior, EspessorAlaSuperior, EspessorAlaInferior, EspessorAnima, AmpladaInferior)
    End Sub
    Public Sub AfegirSeccioCircular(ByVal DenominacioSeccio As String, ByVal Diametre As Double)
        'Insertar Seccions circulars
        Seccio.AfegirSeccioCircular(DenominacioSeccio, Diametre)
    End Sub
    Public Sub AfegirSeccioGenerica(ByVal DenominacioSeccio As String, ByVal Cdg As Double, ByVal InerciaY As Double, ByVal InerciaZ As Double, ByVal Area As Double, ByVal Perimetre As Double)
        'Insertar Seccions Genèriques
        Seccio.AfegirSeccioGenerica(DenominacioSeccio, Cdg, InerciaY, InerciaZ, Area, Perimetre)
    End Sub
    ''' <summary>
    ''' The Definir wrappers overwrite the section at index i in place, so its position and its tree
    ''' node stay where they were. i must be between 0 and count - 1.
    ''' </summary>
    Public Sub DefinirSeccioComQuadrada(ByVal i As Integer, ByVal DenominacioSeccio As String, ByVal Base As Double, ByVal Alçada As Double)
        'Insertar Seccions Quadrades amb els seus corresponents paràmetres
        Seccio.EntrarDinsDelComponentDeLaColeccio(i).DefinirSeccioComQuadrada(DenominacioSeccio, Base, Alçada)
    End Sub
    Public Sub DefinirSeccioComTe(ByVal i As Integer, ByVal DenominacioSeccio As String, ByVal Amplada As Double, ByVal Alçada As Double, ByVal EspessorAla As Double, ByVal EspessorAnima As Double)
        'Insertar Seccions en Té amb els seus corresponents paràmetres
        Seccio.EntrarDinsDelComponentDeLaColeccio(i).DefinirSeccioComSeccioEnTe(DenominacioSeccio, Amplada, Alçada, EspessorAla, EspessorAnima)
    End Sub
    Public Sub DefinirSeccioComTaAmbCartela(ByVal i As Integer, ByVal DenominacioSeccio As String, ByVal Amplada As Double, ByVal Alçada As Double, ByVal EspessorAlaSuperior As Double, ByVal EspessorAlaInferior As Double, ByVal EspessorAnima As Double, ByVal VolAlaInferior As Double)
        'Insertar Seccions en Té amb Cartela amb els seus corresponents paràmetres
        Seccio.EntrarDinsDelComponentDeLaColeccio(i).DefinirSeccioComSeccioEnTeAmbCartela(DenominacioSeccio, Amplada, Alçada, EspessorAlaSuperior, EspessorAlaInferior, EspessorAnima, VolAlaInferior)
    End Sub
    Public Sub DefinirSeccioComI(ByVal i As Integer, ByVal DenominacioSeccio As String, ByVal Amplada As Double, ByVal Alçada As Double, ByVal VolAlaSuperior As Double, ByVal VolAlaInferior As Double, ByVal EspessorAlaSuperior As Double, ByVal EspessorAlaInferior As Double, ByVal EspessorAnima As Double, ByVal AmpladaInferior As Double)
        'Insertar Seccions en I amb els seus corresponents paràmetres
        Seccio.EntrarDinsDelComponentDeLaColeccio(i).DefinirSeccioComSeccioEnI(DenominacioSeccio, Amplada, Alçada, VolAlaSuperior, VolAlaInferior, EspessorAlaSuperior, EspessorAlaInferior, EspessorAnima, AmpladaInferior)
    End Sub
    Public Sub DefinirSeccioComCircular(ByVal i As Integer, ByVal DenominacioSeccio As String, ByVal Diametre As Double)
        'Insertar Seccions circulars
        Seccio.EntrarDinsDelComponentDeLaColeccio(i).DefinirSeccioComCircular(DenominacioSeccio, Diametre)
    End Sub
    Public Sub DefinirSeccioComGenerica(ByVal i As Integer, ByVal DenominacioSeccio As String, ByVal Cdg As Double, ByVal InerciaY As Double, ByVal InerciaZ As Double, ByVal Area As Double, ByVal Perimetre As Double)
        'Insertar Seccions Genèriques
        Seccio.EntrarDinsDelComponentDeLaColeccio(i).DefinirSeccioComGenèrica(DenominacioSeccio, Cdg, InerciaY, InerciaZ, Area, Perimetre)
    End Sub
    ''' <summary>
    ''' Declared without a return type, so the count comes back as Object and is converted wherever
    ''' it is assigned to an Integer.
    ''' </summary>
    Public Function ComptarNumeroDeSeccions()
        'Comptar número de seccions creades
        Return Seccio.ComptarNumeroDeSeccions
    End Function
    ''' <summary>
    ''' Records the index and shows the confirmation form non-modally. The section is only removed
    ''' later, in FrmAvisEsborrar_FormClosed, once the user has answered.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        'Esborrar una secció del TreeView
        FrmAvisEsborrar = New FrmAvisEsborrar

        Dim numnode As Integer
        'Esborrem la informació de les caixes de text
        TextBox1.Text = Nothing
        TextBox2.Text = Nothing
        TextBox3.Text = Nothing
        TextBox4.Text = Nothing
        TextBox5.Text = Nothing
        'Seleccionar la node corresponent per poder borrar-la
        TreeView1.Select()
        'Sense cap secció seleccionada no hi ha res a esborrar
        If TreeView1.SelectedNode Is Nothing Then Exit Sub
        ' Index is the position among root nodes. It equals the collection index because the tree
        ' is flat and built in collection order.
        numnode = TreeView1.SelectedNode.Index
        FrmAvisEsborrar.i = numnode
        ' Captured at click time. If the user selects another node while the non-modal warning is
        ' open, the section chosen here is still the one deleted.
        m_iEsborrar = numnode
        'En el cas que sigui correcte el node a eliminar ens apareix el següent form
        FrmAvisEsborrar.Show()
    End Sub
    ''' <summary>
    ''' The edit form is opened with Show, not ShowDialog, so this handler returns at once. The
    ''' stored section only changes later, in that form's FormClosing handler.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'INSTRUCCIONS PER A EDITAR UNA SECCIÓ AMB TOTS ELS SEUS PARÀMETRES JA DEFINITS
        '-Hem detectat que el control FrmSecXXXX no està assignat i també és molt important respectar les majúscules i minúscules
        FrmSecQuadrada = New FrmSecQuadrada
        FrmSecTe = New FrmSecTe
        FrmSecTeCartela = New FrmSecTeCartela
        FrmSecI = New FrmSecI
        FrmSecCircular = New FrmSecCircular
        FrmSecGenerica = New FrmSecGenerica
        'Esborrem la informació de les caixes de text
        TextBox1.Text = Nothing
        TextBox2.Text = Nothing
        TextBox3.Text = Nothing
        TextBox4.Text = Nothing
        TextBox5.Text = Nothing
        'Definició de la variable com torna a la condició de True
        m_EstemEditant = True
        'Variable per guardar el número de la secció que es vol editar
        Dim NumNode As Integer
        TreeView1.Select()
        'Sense cap secció seleccionada no hi ha res a editar
        If TreeView1.SelectedNode Is Nothing Then Exit Sub
        'Ens desplacem fins a la secció amb l'index corresponent al número de secció que es vol editar
        NumNode = TreeView1.SelectedNode.Index
        'DEPENENT DEL TIPUS DE SECCIÓ OBRIREM UN FORM O UN ALTRE
        If Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K1 = 1 Then
            'Omplim els TextBox amb les dades entrades prèviament
            FrmSecQuadrada.TextBox1.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K2.ToString(CultureInfo.InvariantCulture)
            FrmSecQuadrada.TextBox2.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K3.ToString(CultureInfo.InvariantCulture)
            ' The name box is filled from the node text. The closing handler later finds the
            ' section to overwrite by this name, not by its index.
            FrmSecQuadrada.TextBox3.Text = TreeView1.SelectedNode.Text
            'Definim la variable de valor Boolean segons la variable és gestionada de Segona Mà o de Primera Mà
            FrmSecQuadrada.m_EstemEditantQuadrada = m_EstemEditant
            'Obrirem el següent form
            FrmSecQuadrada.Show()
        ElseIf Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K1 = 2 Then
            'Omplim els TextBox amb les dades entrades prèviament
            FrmSecTe.TextBox1.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K2.ToString(CultureInfo.InvariantCulture)
            FrmSecTe.TextBox2.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K3.ToString(CultureInfo.InvariantCulture)
            FrmSecTe.TextBox3.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K5.ToString(CultureInfo.InvariantCulture)
            FrmSecTe.TextBox4.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K4.ToString(CultureInfo.InvariantCulture)
            FrmSecTe.TextBox5.Text = TreeView1.SelectedNode.Text
            'Definim la variable de valor Boolean segons la variable és gestionada de Segona Mà o de Primera Mà
            FrmSecTe.m_EstemEditantTe = m_EstemEditant
            'Obrirem el següent form
            FrmSecTe.Show()
        ElseIf Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K1 = 3 Then
            'Omplim els TextBox amb les dades entrades prèviament
            FrmSecTeCartela.TextBox1.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K2.ToString(CultureInfo.InvariantCulture)
            FrmSecTeCartela.TextBox2.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K3.ToString(CultureInfo.InvariantCulture)
            FrmSecTeCartela.TextBox3.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K5.ToString(CultureInfo.InvariantCulture)
            FrmSecTeCartela.TextBox4.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K7.ToString(CultureInfo.InvariantCulture)
            FrmSecTeCartela.TextBox5.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K4.ToString(CultureInfo.InvariantCulture)
            FrmSecTeCartela.TextBox6.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K6.ToString(CultureInfo.InvariantCulture)
            FrmSecTeCartela.TextBox7.Text = TreeView1.SelectedNode.Text
            'Definim la variable de valor Boolean segons la variable és gestionada de Segona Mà o de Primera Mà
            FrmSecTeCartela.m_EstemEditantTeCartela = m_EstemEditant
            'Obrirem el següent form
            FrmSecTeCartela.Show()
        ElseIf Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K1 = 4 Then
            'Omplim els TextBox amb les dades entrades prèviament
            FrmSecI.TextBox1.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K2.ToString(CultureInfo.InvariantCulture)
            FrmSecI.TextBox2.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K3.ToString(CultureInfo.InvariantCulture)
            FrmSecI.TextBox3.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K5.ToString(CultureInfo.InvariantCulture)
            FrmSecI.TextBox4.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K8.ToString(CultureInfo.InvariantCulture)
            FrmSecI.TextBox5.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K4.ToString(CultureInfo.InvariantCulture)
            FrmSecI.TextBox6.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K6.ToString(CultureInfo.InvariantCulture)
            FrmSecI.TextBox7.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K7.ToString(CultureInfo.InvariantCulture)
            FrmSecI.TextBox9.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K9.ToString(CultureInfo.InvariantCulture)
            FrmSecI.TextBox8.Text = TreeView1.SelectedNode.Text
            'Definim la variable de valor Boolean segons la variable és gestionada de Segona Mà o de Primera Mà
            FrmSecI.m_EstemEditantI = m_EstemEditant
            'Obrirem el següent form
            FrmSecI.Show()
        ElseIf Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K1 = 5 Then
            'Omplim els TextBox amb les dades entrades prèviament
            FrmSecCircular.TextBox1.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K2.ToString(CultureInfo.InvariantCulture)
            FrmSecCircular.TextBox2.Text = TreeView1.SelectedNode.Text
            'Definim la variable de valor Boolean segons la variable és gestionada de Segona Mà o de Primera Mà
            FrmSecCircular.m_EstemEditantCircular = m_EstemEditant
            'Obrirem el següent form
            FrmSecCircular.Show()
        ElseIf Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K1 = 6 Then
            'Omplim els TextBox amb les dades entrades prèviament
            FrmSecGenerica.TextBox1.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K5.ToString(CultureInfo.InvariantCulture)
            FrmSecGenerica.TextBox2.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K6.ToString(CultureInfo.InvariantCulture)
            FrmSecGenerica.TextBox3.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K3.ToString(CultureInfo.InvariantCulture)
            FrmSecGenerica.TextBox4.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K4.ToString(CultureInfo.InvariantCulture)
            FrmSecGenerica.TextBox5.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K2.ToString(CultureInfo.InvariantCulture)
            FrmSecGenerica.TextBox7.Text = TreeView1.SelectedNode.Text
            'Definim la variable de valor Boolean segons la variable és gestionada de Segona Mà o de Primera Mà
            FrmSecGenerica.m_EstemEditantGenerica = m_EstemEditant
            'Obrirem el següent form
            FrmSecGenerica.Show()
        Else
        End If
    End Sub
    'BOTONS TOOLSTRIP PER AFEGIR FORMS SEGONS EL TIPUS DE SECCIÓ DESITJAT
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' ShowDialog blocks until the form closes, so its FormClosing and FormClosed handlers
        ' below run before the call returns. The detail boxes are cleared because they still show
        ' the previously clicked section.
        FrmSecQuadrada = New FrmSecQuadrada
        'Afegim una secció nova: ja no estem editant
        m_EstemEditant = False

        'Esborrem la informació de les caixes de text
        TextBox1.Text = Nothing
        TextBox2.Text = Nothing
        TextBox3.Text = Nothing
        TextBox4.Text = Nothing
        TextBox5.Text = Nothing

        FrmSecQuadrada.ShowDialog()

    End Sub
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Same as the rectangular button: the form is modal, and the tree is rebuilt by its
        ' closing handlers before ShowDialog returns.
        FrmSecTe = New FrmSecTe
        m_EstemEditant = False
        'Esborrem la informació de les caixes de text
        TextBox1.Text = Nothing
        TextBox2.Text = Nothing
        TextBox3.Text = Nothing
        TextBox4.Text = Nothing
        TextBox5.Text = Nothing
        FrmSecTe.ShowDialog()
    End Sub
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Same as the rectangular button, for the T section with a haunch.
        FrmSecTeCartela = New FrmSecTeCartela
        m_EstemEditant = False

        'Esborrem la informació de les caixes de text
        TextBox1.Text = Nothing
        TextBox2.Text = Nothing
        TextBox3.Text = Nothing
        TextBox4.Text = Nothing
        TextBox5.Text = Nothing

        FrmSecTeCartela.ShowDialog()
    End Sub
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        FrmSecI = New FrmSecI
        m_EstemEditant = False

        'Esborrem la informació de les caixes de text
        TextBox1.Text = Nothing
        TextBox2.Text = Nothing
        TextBox3.Text = Nothing
        TextBox4.Text = Nothing
        TextBox5.Text = Nothing

        FrmSecI.ShowDialog()
    End Sub
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' Same as the rectangular button, for the circular section.
        FrmSecCircular = New FrmSecCircular
        m_EstemEditant = False

        'Esborrem la informació de les caixes de text
        TextBox1.Text = Nothing
        TextBox2.Text = Nothing
        TextBox3.Text = Nothing
        TextBox4.Text = Nothing
        TextBox5.Text = Nothing

        FrmSecCircular.ShowDialog()
    End Sub
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Same as the rectangular button, for the generic section.
        FrmSecGenerica = New FrmSecGenerica
        m_EstemEditant = False

        'Esborrem la informació de les caixes de text
        TextBox1.Text = Nothing
        TextBox2.Text = Nothing
        TextBox3.Text = Nothing
        TextBox4.Text = Nothing
        TextBox5.Text = Nothing

        FrmSecGenerica.ShowDialog()
    End Sub

    'Subrutina per ACTUALITZAR EL COMPONENT TREEVIEW 
    Public Sub ActualitzarTreeview()
        'Variables locals
        Dim NumSecc, i As Integer
        ' Appends one node per section and does not clear the tree first, so the tree must be
        ' empty on entry. Otherwise every section would appear twice and Nodes.Item(i) would point
        ' at an older node. The closing handlers empty it with BuidarTreeview beforehand.
        Dim DenominacioSeccio As String
        'Calculem el número de seccions creades
        NumSecc = Seccio.ComptarNumeroDeSeccions
        'Actualitzem el TreeView amb totes les seccions creades
        For i = 0 To NumSecc - 1
            'Si la secció és quadrada actualitzarem amb la que toca
            If Seccio.EntrarDinsDelComponentDeLaColeccio(i).K1 = 1 Then
                ' Nodes.Item(i) is the node just added only because the tree started empty and
                ' each earlier section added exactly one node. The six Ifs are separate, but at
                ' most one can match a given K1.
                DenominacioSeccio = Seccio.EntrarDinsDelComponentDeLaColeccio(i).Denominacio
                TreeView1.Nodes.Add(DenominacioSeccio)
                TreeView1.Nodes.Item(i).ImageIndex = 0
            End If
            'Si la secció és en Té actualitzarem amb la que toca
            If Seccio.EntrarDinsDelComponentDeLaColeccio(i).K1 = 2 Then
                DenominacioSeccio = Seccio.EntrarDinsDelComponentDeLaColeccio(i).Denominacio
                TreeView1.Nodes.Add(DenominacioSeccio)
                TreeView1.Nodes.Item(i).ImageIndex = 1
            End If
            'Si la secció és en Te amb cartela actualitzarem amb la que toca
            If Seccio.EntrarDinsDelComponentDeLaColeccio(i).K1 = 3 Then
                DenominacioSeccio = Seccio.EntrarDinsDelComponentDeLaColeccio(i).Denominacio
                TreeView1.Nodes.Add(DenominacioSeccio)
                TreeView1.Nodes.Item(i).ImageIndex = 2
            End If
            'Si la secció és en I actualitzarem amb la que toca
            If Seccio.EntrarDinsDelComponentDeLaColeccio(i).K1 = 4 Then
                DenominacioSeccio = Seccio.EntrarDinsDelComponentDeLaColeccio(i).Denominacio
                TreeView1.Nodes.Add(DenominacioSeccio)
                TreeView1.Nodes.Item(i).ImageIndex = 3
            End If
            'Si la secció és circular actualitzarem amb la que toca
            If Seccio.EntrarDinsDelComponentDeLaColeccio(i).K1 = 5 Then
                DenominacioSeccio = Seccio.EntrarDinsDelComponentDeLaColeccio(i).Denominacio
                TreeView1.Nodes.Add(DenominacioSeccio)
                TreeView1.Nodes.Item(i).ImageIndex = 4
            End If
            'Si la secció és genèrica actualitzarem amb la que toca
            If Seccio.EntrarDinsDelComponentDeLaColeccio(i).K1 = 6 Then
                DenominacioSeccio = Seccio.EntrarDinsDelComponentDeLaColeccio(i).Denominacio
                TreeView1.Nodes.Add(DenominacioSeccio)
                TreeView1.Nodes.Item(i).ImageIndex = 5
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Removes as many nodes as the collection holds, always from the front. It must run while the
    ''' node count still equals the section count, before any add or delete on Seccio.
    ''' </summary>
    Public Sub BuidarTreeview()
        'Variables locals
        Dim NumSecc, i As Integer
        'Calculem el número de seccions creades
        NumSecc = Seccio.ComptarNumeroDeSeccions
        'Esborrem del TreeView totes les seccions creades
        For i = 0 To NumSecc - 1
            ' Always index 0, because the remaining nodes shift down after every removal. Removing
            ' at i would skip every second node and run past the end halfway through.
            TreeView1.Nodes.RemoveAt(0)
        Next i
    End Sub
    'Convertir el Treeview.ImageIndex sempre a treeview.SelectedImageIndex
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        'Declarem una variable local
        Dim NumNode As Integer
        ' The designer sets SelectedImageIndex to 0 for the whole tree. Without this, a selected
        ' node would show the first icon whatever its type. The node index is used directly as the
        ' collection index.
        NumNode = TreeView1.SelectedNode.Index
        Select Case Seccio.EntrarDinsDelComponentDeLaColeccio(NumNode).K1
            Case 1 : TreeView1.Nodes(NumNode).SelectedImageIndex = 0
            Case 2 : TreeView1.Nodes(NumNode).SelectedImageIndex = 1
            Case 3 : TreeView1.Nodes(NumNode).SelectedImageIndex = 2
            Case 4 : TreeView1.Nodes(NumNode).SelectedImageIndex = 3
            Case 5 : TreeView1.Nodes(NumNode).SelectedImageIndex = 4
            Case 6 : TreeView1.Nodes(NumNode).SelectedImageIndex = 5
        End Select
    End Sub

    'Quan clickem damunt una secció mostrarem les dades corresponents en les respectives caixes de text
    Private Sub TreeView1_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        'De forma local definim les variables
        Dim i, NumSecc As Integer
        ' The clicked section is found by name rather than by index. If two sections share a name,
        ' the boxes end up showing the values of the last one in the collection.
        Dim NomSecc As String
        'Agafem el nom de la secció clicada
        NomSecc = e.Node.Text
        'Comptem el número de seccions que hi ha
        NumSecc = Seccio.ComptarNumeroDeSeccions
        'Bucle fins a trobar el nom de la secció clicada per tal de mostrar les dades de la caixes de text
        For i = 0 To NumSecc - 1
            If NomSecc = Seccio.EntrarDinsDelComponentDeLaColeccio(i).Denominacio Then
                ' "0.00" rounds to two decimals using the current culture's separator, e.g.
                ' 1234.5678 shows as 1234.57.
                TextBox1.Text = Format(Seccio.EntrarDinsDelComponentDeLaColeccio(i).CentreDeGravetatZ, "0.00")
                TextBox2.Text = Format(Seccio.EntrarDinsDelComponentDeLaColeccio(i).InerciaY, "0.00")
                TextBox3.Text = Format(Seccio.EntrarDinsDelComponentDeLaColeccio(i).InerciaZ, "0.00")
                TextBox4.Text = Format(Seccio.EntrarDinsDelComponentDeLaColeccio(i).Area, "0.00")
                TextBox5.Text = Format(Seccio.EntrarDinsDelComponentDeLaColeccio(i).Perimetre, "0.00")
            End If
        Next
    End Sub


    ''' <summary>
    ''' Runs after FormClosing. That handler empties the tree whenever sections exist but only
    ''' refills it when the form was accepted, so the tree is refilled here whenever it was not
    ''' (Cancelar or the window's close box).
    ''' </summary>
    Private Sub FrmSecQuadrada_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmSecQuadrada.FormClosed
        If Not FrmSecQuadrada.m_EsAcceptat Then
            ActualitzarTreeview()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Steps, in this order: (1) reject a new section whose name is already in the tree, (2) empty
    ''' the tree, (3) if accepted, overwrite the section with the same name or append a new one, (4)
    ''' rebuild the tree. Step 1 must come before step 2 because it reads the names from
    ''' TreeView1.Nodes.
    ''' </summary>
    Private Sub FrmSecQuadrada_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmSecQuadrada.FormClosing
        'SUBRUTINA
        'Declarem variables locals
        Dim NumSecc, i As Integer
        Dim NomSeccio As String
        Dim BaseSeccio, AlçadaSeccio As Double
        Dim BaseSeccioExistent, AlçadaSeccioExistent As Double
        Dim j, k As Integer

        'Per comptar el número de seccions
        NumSecc = ComptarNumeroDeSeccions()
        'Variable Condició de Boolean que ens donarà els valors de True i False segons compleixi o no una condició
        Dim Condicio As Boolean

        'Control d'errades
        If NumSecc = 0 Then
        Else
            'Definim un bucle que ens farà que ens desplacem per les seccions que estan creades
            For i = 0 To NumSecc - 1
                'Si les denominacions nostres coincideixen amb les que estan anotades vol dir
                ' que es tracta d'una secció que ja existeix i per tant no l'hem de tornar a crear
                If FrmSecQuadrada.TextBox3.Text = TreeView1.Nodes(i).Text Then
                    'Controlem el fet que estem editant una secció per tal de no tornar-la a crear
                    Condicio = (m_EstemEditant = True) <> 0
                    ' Comparing a Boolean with 0 leaves it unchanged, since True converts to -1,
                    ' so Condicio simply equals m_EstemEditant. A name clash is only reported when
                    ' not editing, so an edited section may keep its own name.
                    If Condicio = False Then
                        'Doncs li donem els valors que correspon
                        BaseSeccioExistent = Val(FrmSecQuadrada.TextBox1.Text)
                        ' Val, as further down, reads empty or non-numeric text as 0.
                        AlçadaSeccioExistent = Val(FrmSecQuadrada.TextBox2.Text)
                        'SI ENS SALTA UN SEGON AVÍS PER EDITAR VOL DIR QUE ÉS UNA SEGONA MÀ
                        FrmAvisEditar = New FrmAvisEditar
                        ' The field now points at a fresh form, so the closing form's FormClosed
                        ' no longer reaches this class. The tree has not been emptied on this
                        ' path, so it stays as it was. The name box is not copied, so the user has
                        ' to type a different name in the reopened form.
                        FrmSecQuadrada = New FrmSecQuadrada
                        FrmSecQuadrada.TextBox1.Text = BaseSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecQuadrada.TextBox2.Text = AlçadaSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecQuadrada.Show()
                        FrmAvisEditar.Show()
                        ' Leaves before the tree is emptied. m_EstemEditant is already False on
                        ' this path. The reopened form's own closing runs this handler again.
                        Exit Sub
                    End If
                End If
            Next i
        End If
        'COMPTAR EL NÚMERO DE SECCIONS
        NumSecc = ComptarNumeroDeSeccions()
        'Control d'errades per si NumSec = 0 és que no hi ha cap secció
        Condicio = (NumSecc = 0) <> 0
        ' The tree is only emptied when sections exist; with none there are no nodes to remove.
        If Condicio Then
        Else
            'Actualitzem el Treeview
            'ESBORRAR EL TREEVIEW I TORNAR A PLENAR-LO AMB LES DADES ACTUALS
            'Abans d'actualitzar el Treeview esborrarem l'anterior
            BuidarTreeview()

        End If

        'IF I BUCLES PER SABER SI ÉS PRIMERA MÀ, DOGUEN LA MODIFICACIÓ EN LA PRIMERA SECCIÓ O EN LA SEGONA, S'AFEGEIXA O SENCERAMENT S'ASSIGNA EL VALOR
        Condicio = (FrmSecQuadrada.m_EsAcceptat = True) <> 0
        ' When the form was not accepted, nothing is stored and the tree stays empty until
        ' FormClosed refills it.
        If Condicio Then
            'Doncs en aquest nou form ja no ens deixarà canviar ni el nom de la secció ni l'amplada ni l'alçada
            'Tornem a comptar el número de seccions
            NumSecc = ComptarNumeroDeSeccions()
            'Control d'errades
            Condicio = (NumSecc = 0) <> 0
            ' For the first section there is nothing to search, so it is appended directly.
            If Condicio Then
                'Guardem l'STRING
                NomSeccio = FrmSecQuadrada.TextBox3.Text
                'Fem la conversió de STRING a DOUBLE
                BaseSeccio = Val(FrmSecQuadrada.TextBox1.Text)
                ' Val reads only a leading number, with '.' as the decimal separator whatever the
                ' culture: "2.5" gives 2.5, "2,5" gives 2, "12 cm" gives 12, and empty text gives
                ' 0.
                AlçadaSeccio = Val(FrmSecQuadrada.TextBox2.Text)
                AfegirSeccioQuadrada(NomSeccio, BaseSeccio, AlçadaSeccio)
                ActualitzarTreeview()
                Exit Sub
            Else
                'Bucle amb remplaçament
                For j = 0 To NumSecc - 1
                    'Ens desplacem fins trobar la secció amb el mateix nom, i si el troba no agafa un nou nom per afegir una nova secció, sinó que pren el nom que ja existeix per ALTERAR-LO
                    Condicio = (FrmSecQuadrada.TextBox3.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(j).Denominacio) <> 0
                    ' The first section whose Denominacio equals the typed name is overwritten in
                    ' place at index j, so it keeps its tree position. If the name was changed
                    ' during an edit, nothing matches: the section is appended as a new one and
                    ' the old one stays under its old name.
                    If Condicio Then
                        NomSeccio = FrmSecQuadrada.TextBox3.Text
                        BaseSeccio = Val(FrmSecQuadrada.TextBox1.Text)
                        AlçadaSeccio = Val(FrmSecQuadrada.TextBox2.Text)
                        DefinirSeccioComQuadrada(j, NomSeccio, BaseSeccio, AlçadaSeccio)
                        ' The tree was emptied above, so this rebuild restores every node,
                        ' including the changed one.
                        ActualitzarTreeview()
                        Exit Sub
                    End If
                Next j
                'Guardem l'STRING
                NomSeccio = FrmSecQuadrada.TextBox3.Text
                'Fem la conversió de STRING a DOUBLE
                BaseSeccio = Val(FrmSecQuadrada.TextBox1.Text)
                AlçadaSeccio = Val(FrmSecQuadrada.TextBox2.Text)
                ' No section has this name, so it is appended at the end and ActualitzarTreeview
                ' shows it as the last node.
                AfegirSeccioQuadrada(NomSeccio, BaseSeccio, AlçadaSeccio)
                ActualitzarTreeview()
            End If

        Else
        End If
        m_EstemEditant = False


    End Sub
    ''' <summary>
    ''' Same as FrmSecQuadrada_FormClosed: refills the tree emptied by the closing handler when the
    ''' form was not accepted.
    ''' </summary>
    Private Sub FrmSecTe_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmSecTe.FormClosed
        If Not FrmSecTe.m_EsAcceptat Then
            ActualitzarTreeview()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Same four steps as FrmSecQuadrada_FormClosing. The name is in TextBox5 and the four
    ''' dimensions are in TextBox1 to TextBox4.
    ''' </summary>
    Private Sub FrmSecTe_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmSecTe.FormClosing
        'De forma local declarem les variables que utilitzarem en el codi
        'Número de Sessions per mirar quant de llarg és el Treeview
        Dim NumSecc, i As Integer
        'Noms de les seccions creades
        Dim NomSeccio As String
        Dim AmpladaSeccio, AlçadaSeccio As Double
        Dim EspessorAlaSeccio, EspessorAnimaSeccio As Double
        Dim AmpladaSeccioExistent, AlçadaSeccioExistent As Double
        Dim EspessorAlaSeccioExistent, EspessorAnimaSeccioExistent As Double
        Dim j, k As Integer

        'Per comptar el número de seccions
        NumSecc = ComptarNumeroDeSeccions()
        'Variable Condició de Boolean que ens donarà els valors de True i False segons compleixi o no una condició
        Dim Condicio As Boolean

        'Control d'errades
        If NumSecc = 0 Then
        Else
            'Definim un bucle que ens farà que ens desplacem per les seccions que estan creades
            For i = 0 To NumSecc - 1
                'Si les denominacions nostres coincideixen amb les que estan anotades vol dir
                ' que es tracta d'una secció que ja existeix i per tant no l'hem de tornar a crear
                If FrmSecTe.TextBox5.Text = TreeView1.Nodes(i).Text Then
                    'Controlem el fet que estem editant una secció per tal de no tornar-la a crear
                    Condicio = (m_EstemEditant = True) <> 0
                    ' As for rectangular sections, a clash is only reported when not editing.
                    If Condicio = False Then
                        'Doncs li donem els valors que correspon
                        AmpladaSeccioExistent = Val(FrmSecTe.TextBox1.Text)
                        AlçadaSeccioExistent = Val(FrmSecTe.TextBox2.Text)
                        EspessorAlaSeccioExistent = Val(FrmSecTe.TextBox3.Text)
                        EspessorAnimaSeccioExistent = Val(FrmSecTe.TextBox4.Text)
                        'SI ENS SALTA UN SEGON AVÍS PER EDITAR VOL DIR QUE ÉS UNA SEGONA MÀ
                        FrmAvisEditar = New FrmAvisEditar
                        ' Rebinds the handlers to the new form. The name is not carried over, so
                        ' the user must enter another one.
                        FrmSecTe = New FrmSecTe
                        FrmSecTe.TextBox1.Text = AmpladaSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecTe.TextBox2.Text = AlçadaSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecTe.TextBox3.Text = EspessorAlaSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecTe.TextBox4.Text = EspessorAnimaSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecTe.Show()
                        FrmAvisEditar.Show()
                        Exit Sub
                    End If
                End If
            Next i
        End If
        'COMPTAR EL NÚMERO DE SECCIONS
        NumSecc = ComptarNumeroDeSeccions()
        'Control d'errades per si NumSec = 0 és que no hi ha cap secció
        Condicio = (NumSecc = 0) <> 0
        If Condicio Then
        Else
            'Actualitzem el Treeview
            'ESBORRAR EL TREEVIEW I TORNAR A PLENAR-LO AMB LES DADES ACTUALS
            'Abans d'actualitzar el Treeview esborrarem l'anterior
            BuidarTreeview()

        End If

        'IF I BUCLES PER SABER SI ÉS PRIMERA MÀ, DOGUEN LA MODIFICACIÓ EN LA PRIMERA SECCIÓ O EN LA SEGONA, S'AFEGEIXA O SENCERAMENT S'ASSIGNA EL VALOR
        Condicio = (FrmSecTe.m_EsAcceptat = True) <> 0
        If Condicio Then
            'Doncs en aquest nou form ja no ens deixarà canviar ni el nom de la secció ni l'amplada ni l'alçada
            'Tornem a comptar el número de seccions
            NumSecc = ComptarNumeroDeSeccions()
            'Control d'errades
            Condicio = (NumSecc = 0) <> 0
            ' For the first section there is nothing to search, so it is appended directly.
            If Condicio Then
                'Guardem l'STRING
                NomSeccio = FrmSecTe.TextBox5.Text
                'Fem la conversió de STRING a DOUBLE
                AmpladaSeccio = Val(FrmSecTe.TextBox1.Text)
                AlçadaSeccio = Val(FrmSecTe.TextBox2.Text)
                EspessorAlaSeccio = Val(FrmSecTe.TextBox3.Text)
                EspessorAnimaSeccio = Val(FrmSecTe.TextBox4.Text)
                AfegirSeccioEnTe(NomSeccio, AmpladaSeccio, AlçadaSeccio, EspessorAlaSeccio, EspessorAnimaSeccio)
                ActualitzarTreeview()
                Exit Sub
            Else
                'Bucle amb remplaçament
                For j = 0 To NumSecc - 1
                    'Ens desplacem fins trobar la secció amb el mateix nom, i si el troba no agafa un nou nom per afegir una nova secció, sinó que pren el nom que ja existeix per ALTERAR-LO
                    Condicio = (FrmSecTe.TextBox5.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(j).Denominacio) <> 0
                    ' Overwrites the matching section in place. With no match, the loop falls
                    ' through and the section is appended.
                    If Condicio Then
                        NomSeccio = FrmSecTe.TextBox5.Text
                        AmpladaSeccio = Val(FrmSecTe.TextBox1.Text)
                        AlçadaSeccio = Val(FrmSecTe.TextBox2.Text)
                        EspessorAlaSeccio = Val(FrmSecTe.TextBox3.Text)
                        EspessorAnimaSeccio = Val(FrmSecTe.TextBox4.Text)
                        DefinirSeccioComTe(j, NomSeccio, AmpladaSeccio, AlçadaSeccio, EspessorAlaSeccio, EspessorAnimaSeccio)
                        ActualitzarTreeview()
                        Exit Sub
                    End If
                Next j
                'Guardem l'STRING
                NomSeccio = FrmSecTe.TextBox5.Text
                'Fem la conversió de STRING a DOUBLE
                AmpladaSeccio = Val(FrmSecTe.TextBox1.Text)
                AlçadaSeccio = Val(FrmSecTe.TextBox2.Text)
                EspessorAlaSeccio = Val(FrmSecTe.TextBox3.Text)
                EspessorAnimaSeccio = Val(FrmSecTe.TextBox4.Text)
                AfegirSeccioEnTe(NomSeccio, AmpladaSeccio, AlçadaSeccio, EspessorAlaSeccio, EspessorAnimaSeccio)
                ActualitzarTreeview()
            End If
        Else
        End If
        m_EstemEditant = False


    End Sub
    ''' <summary>
    ''' Same as FrmSecQuadrada_FormClosed, for the T section with a haunch.
    ''' </summary>
    Private Sub FrmSecTeCartela_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmSecTeCartela.FormClosed
        If Not FrmSecTeCartela.m_EsAcceptat Then
            ActualitzarTreeview()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Same four steps as FrmSecQuadrada_FormClosing. The name is in TextBox7 and the six values
    ''' are in TextBox1 to TextBox6.
    ''' </summary>
    Private Sub FrmSecTeCartela_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmSecTeCartela.FormClosing
        'Declarem les variables locals
        Dim NumSecc, i As Integer
        Dim NomSeccio As String
        Dim AmpladaSeccio, AlçadaSeccio As Double
        Dim EspessorAlaSuperiorSeccio, EspessorAlaInferiorSeccio, EspessorAnimaSeccio, VolAlaInferiorSeccio As Double
        Dim AmpladaSeccioExistent, AlçadaSeccioExistent As Double
        Dim EspessorAlaSuperiorSeccioExistent, EspessorAlaInferiorSeccioExistent, EspessorAnimaSeccioExistent, VolAlaInferiorSeccioExistent As Double
        Dim j, k As Integer

        'Per comptar el número de seccions
        NumSecc = ComptarNumeroDeSeccions()
        'Variable Condició de Boolean que ens donarà els valors de True i False segons compleixi o no una condició
        Dim Condicio As Boolean

        'Control d'errades
        If NumSecc = 0 Then
        Else
            'Definim un bucle que ens farà que ens desplacem per les seccions que estan creades
            For i = 0 To NumSecc - 1
                'Si les denominacions nostres coincideixen amb les que estan anotades vol dir
                ' que es tracta d'una secció que ja existeix i per tant no l'hem de tornar a crear
                If FrmSecTeCartela.TextBox7.Text = TreeView1.Nodes(i).Text Then
                    'Controlem el fet que estem editant una secció per tal de no tornar-la a crear
                    Condicio = (m_EstemEditant = True) <> 0
                    If Condicio = False Then
                        'Doncs li donem els valors que correspon
                        AmpladaSeccioExistent = Val(FrmSecTeCartela.TextBox1.Text)
                        AlçadaSeccioExistent = Val(FrmSecTeCartela.TextBox2.Text)
                        EspessorAlaSuperiorSeccioExistent = Val(FrmSecTeCartela.TextBox3.Text)
                        EspessorAlaInferiorSeccioExistent = Val(FrmSecTeCartela.TextBox4.Text)
                        EspessorAnimaSeccioExistent = Val(FrmSecTeCartela.TextBox5.Text)
                        VolAlaInferiorSeccioExistent = Val(FrmSecTeCartela.TextBox6.Text)
                        'SI ENS SALTA UN SEGON AVÍS PER EDITAR VOL DIR QUE ÉS UNA SEGONA MÀ
                        FrmAvisEditar = New FrmAvisEditar
                        ' Rebinds the handlers to the new form. The name is not carried over, so
                        ' the user must enter another one.
                        FrmSecTeCartela = New FrmSecTeCartela
                        FrmSecTeCartela.TextBox1.Text = AmpladaSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecTeCartela.TextBox2.Text = AlçadaSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecTeCartela.TextBox3.Text = EspessorAlaSuperiorSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecTeCartela.TextBox4.Text = EspessorAlaInferiorSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecTeCartela.TextBox5.Text = EspessorAnimaSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecTeCartela.TextBox6.Text = VolAlaInferiorSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecTeCartela.Show()
                        FrmAvisEditar.Show()
                        Exit Sub
                    End If
                End If
            Next i
        End If
        'COMPTAR EL NÚMERO DE SECCIONS
        NumSecc = ComptarNumeroDeSeccions()
        'Control d'errades per si NumSec = 0 és que no hi ha cap secció
        Condicio = (NumSecc = 0) <> 0
        If Condicio Then
        Else
            'Actualitzem el Treeview
            'ESBORRAR EL TREEVIEW I TORNAR A PLENAR-LO AMB LES DADES ACTUALS
            'Abans d'actualitzar el Treeview esborrarem l'anterior
            BuidarTreeview()
        End If

        'IF I BUCLES PER SABER SI ÉS PRIMERA MÀ, DOGUEN LA MODIFICACIÓ EN LA PRIMERA SECCIÓ O EN LA SEGONA, S'AFEGEIXA O SENCERAMENT S'ASSIGNA EL VALOR
        Condicio = (FrmSecTeCartela.m_EsAcceptat = True) <> 0
        If Condicio Then
            'Doncs en aquest nou form ja no ens deixarà canviar ni el nom de la secció ni l'amplada ni l'alçada
            'Tornem a comptar el número de seccions
            NumSecc = ComptarNumeroDeSeccions()
            'Control d'errades
            Condicio = (NumSecc = 0) <> 0
            ' For the first section there is nothing to search, so it is appended directly.
            If Condicio Then
                'Guardem els STRING
                NomSeccio = FrmSecTeCartela.TextBox7.Text
                'Convertim STRING a DOUBLE
                AmpladaSeccio = Val(FrmSecTeCartela.TextBox1.Text)
                AlçadaSeccio = Val(FrmSecTeCartela.TextBox2.Text)
                EspessorAlaSuperiorSeccio = Val(FrmSecTeCartela.TextBox3.Text)
                EspessorAlaInferiorSeccio = Val(FrmSecTeCartela.TextBox4.Text)
                EspessorAnimaSeccio = Val(FrmSecTeCartela.TextBox5.Text)
                VolAlaInferiorSeccio = Val(FrmSecTeCartela.TextBox6.Text)
                AfegirSeccioEnTeAmbCartela(NomSeccio, AmpladaSeccio, AlçadaSeccio, EspessorAlaSuperiorSeccio, EspessorAlaInferiorSeccio, EspessorAnimaSeccio, VolAlaInferiorSeccio)
                ActualitzarTreeview()
                Exit Sub
            Else
                'BUCLE(Remplaçament)
                For j = 0 To NumSecc - 1
                    'Ens desplacem fins trobar la secció amb el mateix nom, i si el troba no agafa un nou nom per afegir una nova secció, sinó que pren el nom que ja existeix per ALTERAR-LO
                    Condicio = (FrmSecTeCartela.TextBox7.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(j).Denominacio) <> 0
                    ' Overwrites the matching section in place. With no match, the loop falls
                    ' through and the section is appended.
                    If Condicio Then
                        'Guardem els STRING
                        NomSeccio = FrmSecTeCartela.TextBox7.Text
                        'Convertim STRING a DOUBLE
                        AmpladaSeccio = Val(FrmSecTeCartela.TextBox1.Text)
                        AlçadaSeccio = Val(FrmSecTeCartela.TextBox2.Text)
                        EspessorAlaSuperiorSeccio = Val(FrmSecTeCartela.TextBox3.Text)
                        EspessorAlaInferiorSeccio = Val(FrmSecTeCartela.TextBox4.Text)
                        EspessorAnimaSeccio = Val(FrmSecTeCartela.TextBox5.Text)
                        VolAlaInferiorSeccio = Val(FrmSecTeCartela.TextBox6.Text)
                        DefinirSeccioComTaAmbCartela(j, NomSeccio, AmpladaSeccio, AlçadaSeccio, EspessorAlaSuperiorSeccio, EspessorAlaInferiorSeccio, EspessorAnimaSeccio, VolAlaInferiorSeccio)
                        ActualitzarTreeview()
                        Exit Sub
                    End If
                Next j
                'Guardem els STRING
                NomSeccio = FrmSecTeCartela.TextBox7.Text
                'Convertim STRING a DOUBLE
                AmpladaSeccio = Val(FrmSecTeCartela.TextBox1.Text)
                AlçadaSeccio = Val(FrmSecTeCartela.TextBox2.Text)
                EspessorAlaSuperiorSeccio = Val(FrmSecTeCartela.TextBox3.Text)
                EspessorAlaInferiorSeccio = Val(FrmSecTeCartela.TextBox4.Text)
                EspessorAnimaSeccio = Val(FrmSecTeCartela.TextBox5.Text)
                VolAlaInferiorSeccio = Val(FrmSecTeCartela.TextBox6.Text)
                AfegirSeccioEnTeAmbCartela(NomSeccio, AmpladaSeccio, AlçadaSeccio, EspessorAlaSuperiorSeccio, EspessorAlaInferiorSeccio, EspessorAnimaSeccio, VolAlaInferiorSeccio)
                ActualitzarTreeview()
            End If
        Else
        End If
        m_EstemEditant = False


    End Sub
    Private Sub FrmSecI_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmSecI.FormClosed
        If Not FrmSecI.m_EsAcceptat Then
            ActualitzarTreeview()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Same four steps as FrmSecQuadrada_FormClosing. The name is in TextBox8 and the eight values
    ''' are in TextBox1 to TextBox7 and TextBox9.
    ''' </summary>
    Private Sub FrmSecI_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmSecI.FormClosing
        'De forma local definim les variables
        Dim NumSecc, i As Integer
        Dim NomSeccio As String
        Dim AmpladaSeccio, AlçadaSeccio, EspessorAlaSuperiorSeccio, EspessorAlaInferiorSeccio, EspessorAnimaSeccio, AmpladaInferiorSeccio, VolAlaSuperiorSeccio, VolAlaInferiorSeccio As Double
        Dim AmpladaSeccioExistent, AlçadaSeccioExistent, EspessorAlaSuperiorSeccioExistent, EspessorAlaInferiorSeccioExistent, EspessorAnimaSeccioExistent, AmpladaInferiorSeccioExistent, VolAlaSuperiorSeccioExistent, VolAlaInferiorSeccioExistent As Double
        Dim j, k As Integer

        'Per comptar el número de seccions
        NumSecc = ComptarNumeroDeSeccions()
        'Variable Condició de Boolean que ens donarà els valors de True i False segons compleixi o no una condició
        Dim Condicio As Boolean

        'Control d'errades
        If NumSecc = 0 Then
        Else
            'Definim un bucle que ens farà que ens desplacem per les seccions que estan creades
            For i = 0 To NumSecc - 1
                'Si les denominacions nostres coincideixen amb les que estan anotades vol dir
                ' que es tracta d'una secció que ja existeix i per tant no l'hem de tornar a crear
                If FrmSecI.TextBox8.Text = TreeView1.Nodes(i).Text Then
                    'Controlem el fet que estem editant una secció per tal de no tornar-la a crear
                    Condicio = (m_EstemEditant = True) <> 0
                    If Condicio = False Then
                        'Doncs li donem els valors que correspon
                        AmpladaSeccioExistent = Val(FrmSecI.TextBox1.Text)
                        AlçadaSeccioExistent = Val(FrmSecI.TextBox2.Text)
                        VolAlaSuperiorSeccioExistent = Val(FrmSecI.TextBox3.Text)
                        VolAlaInferiorSeccioExistent = Val(FrmSecI.TextBox4.Text)
                        EspessorAlaSuperiorSeccioExistent = Val(FrmSecI.TextBox5.Text)
                        EspessorAlaInferiorSeccioExistent = Val(FrmSecI.TextBox6.Text)
                        EspessorAnimaSeccioExistent = Val(FrmSecI.TextBox7.Text)
                        AmpladaInferiorSeccioExistent = Val(FrmSecI.TextBox9.Text)
                        'SI ENS SALTA UN SEGON AVÍS PER EDITAR VOL DIR QUE ÉS UNA SEGONA MÀ
                        FrmAvisEditar = New FrmAvisEditar
                        ' Rebinds the handlers to the new form. The name is not carried over, so
                        ' the user must enter another one.
                        FrmSecI = New FrmSecI
                        FrmSecI.TextBox1.Text = AmpladaSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecI.TextBox2.Text = AlçadaSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecI.TextBox3.Text = VolAlaSuperiorSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecI.TextBox4.Text = VolAlaInferiorSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecI.TextBox5.Text = EspessorAlaSuperiorSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecI.TextBox6.Text = EspessorAlaInferiorSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecI.TextBox7.Text = EspessorAnimaSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecI.TextBox9.Text = AmpladaInferiorSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecI.Show()
                        FrmAvisEditar.Show()
                        Exit Sub
                    End If
                End If
            Next i
        End If
        'COMPTAR EL NÚMERO DE SECCIONS
        NumSecc = ComptarNumeroDeSeccions()
        'Control d'errades per si NumSec = 0 és que no hi ha cap secció
        Condicio = (NumSecc = 0) <> 0
        If Condicio Then
        Else
            'Actualitzem el Treeview
            'ESBORRAR EL TREEVIEW I TORNAR A PLENAR-LO AMB LES DADES ACTUALS
            'Abans d'actualitzar el Treeview esborrarem l'anterior
            BuidarTreeview()
        End If

        'IF I BUCLES PER SABER SI ÉS PRIMERA MÀ, DOGUEN LA MODIFICACIÓ EN LA PRIMERA SECCIÓ O EN LA SEGONA, S'AFEGEIXA O SENCERAMENT S'ASSIGNA EL VALOR
        Condicio = (FrmSecI.m_EsAcceptat = True) <> 0
        If Condicio Then
            'Doncs en aquest nou form ja no ens deixarà canviar ni el nom de la secció ni l'amplada ni l'alçada
            'Tornem a comptar el número de seccions
            NumSecc = ComptarNumeroDeSeccions()
            'Control d'errades
            Condicio = (NumSecc = 0) <> 0
            ' For the first section there is nothing to search, so it is appended directly.
            If Condicio Then
                'Obtenir les dades amb format special(string)
                NomSeccio = FrmSecI.TextBox8.Text
                AmpladaSeccio = Val(FrmSecI.TextBox1.Text)
                AlçadaSeccio = Val(FrmSecI.TextBox2.Text)
                EspessorAlaSuperiorSeccio = Val(FrmSecI.TextBox3.Text)
                EspessorAlaInferiorSeccio = Val(FrmSecI.TextBox4.Text)
                EspessorAnimaSeccio = Val(FrmSecI.TextBox5.Text)
                VolAlaSuperiorSeccio = Val(FrmSecI.TextBox6.Text)
                VolAlaInferiorSeccio = Val(FrmSecI.TextBox7.Text)
                AmpladaInferiorSeccio = Val(FrmSecI.TextBox9.Text)
                AfegirSeccioEnI(NomSeccio, AmpladaSeccio, AlçadaSeccio, VolAlaSuperiorSeccio, VolAlaInferiorSeccio, EspessorAlaSuperiorSeccio, EspessorAlaInferiorSeccio, EspessorAnimaSeccio, AmpladaInferiorSeccio)
                ActualitzarTreeview()
                Exit Sub
            Else
                'BUCLE(Remplaçament)
                For j = 0 To NumSecc - 1
                    'Ens desplacem fins trobar la secció amb el mateix nom, i si el troba no agafa un nou nom per afegir una nova secció, sinó que pren el nom que ja existeix per ALTERAR-LO
                    Condicio = (FrmSecI.TextBox8.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(j).Denominacio) <> 0
                    ' Overwrites the matching section in place. With no match, the loop falls
                    ' through and the section is appended.
                    If Condicio Then
                        'Obtenir les dades amb format special(string)
                        NomSeccio = FrmSecI.TextBox8.Text
                        AmpladaSeccio = Val(FrmSecI.TextBox1.Text)
                        AlçadaSeccio = Val(FrmSecI.TextBox2.Text)
                        EspessorAlaSuperiorSeccio = Val(FrmSecI.TextBox3.Text)
                        EspessorAlaInferiorSeccio = Val(FrmSecI.TextBox4.Text)
                        EspessorAnimaSeccio = Val(FrmSecI.TextBox5.Text)
                        VolAlaSuperiorSeccio = Val(FrmSecI.TextBox6.Text)
                        VolAlaInferiorSeccio = Val(FrmSecI.TextBox7.Text)
                        AmpladaInferiorSeccio = Val(FrmSecI.TextBox9.Text)
                        DefinirSeccioComI(j, NomSeccio, AmpladaSeccio, AlçadaSeccio, VolAlaSuperiorSeccio, VolAlaInferiorSeccio, EspessorAlaSuperiorSeccio, EspessorAlaInferiorSeccio, EspessorAnimaSeccio, AmpladaInferiorSeccio)
                        ActualitzarTreeview()
                        Exit Sub
                    End If
                Next j
                'Obtenir les dades amb format special(string)
                NomSeccio = FrmSecI.TextBox8.Text
                AmpladaSeccio = Val(FrmSecI.TextBox1.Text)
                AlçadaSeccio = Val(FrmSecI.TextBox2.Text)
                EspessorAlaSuperiorSeccio = Val(FrmSecI.TextBox3.Text)
                EspessorAlaInferiorSeccio = Val(FrmSecI.TextBox4.Text)
                EspessorAnimaSeccio = Val(FrmSecI.TextBox5.Text)
                VolAlaSuperiorSeccio = Val(FrmSecI.TextBox6.Text)
                VolAlaInferiorSeccio = Val(FrmSecI.TextBox7.Text)
                AmpladaInferiorSeccio = Val(FrmSecI.TextBox9.Text)
                AfegirSeccioEnI(NomSeccio, AmpladaSeccio, AlçadaSeccio, VolAlaSuperiorSeccio, VolAlaInferiorSeccio, EspessorAlaSuperiorSeccio, EspessorAlaInferiorSeccio, EspessorAnimaSeccio, AmpladaInferiorSeccio)
                ActualitzarTreeview()

            End If
        Else
        End If
        m_EstemEditant = False
        
    End Sub
    ''' <summary>
    ''' Same four steps as FrmSecQuadrada_FormClosing. The name is in TextBox2 and the diameter is
    ''' in TextBox1.
    ''' </summary>
    Private Sub FrmSecCircular_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmSecCircular.FormClosing
        'Declarem les variables que utilitzarem en el subrutina
        Dim NumSecc, i As Integer
        Dim NomSeccio As String
        Dim DiametreSeccio As Double
        Dim DiametreSeccioExistent As Double
        Dim j, k As Integer

        'Per comptar el número de seccions
        NumSecc = ComptarNumeroDeSeccions()
        'Variable Condició de Boolean que ens donarà els valors de True i False segons compleixi o no una condició
        Dim Condicio As Boolean

        'Control d'errades
        If NumSecc = 0 Then
        Else
            'Definim un bucle que ens farà que ens desplacem per les seccions que estan creades
            For i = 0 To NumSecc - 1
                'Si les denominacions nostres coincideixen amb les que estan anotades vol dir
                ' que es tracta d'una secció que ja existeix i per tant no l'hem de tornar a crear
                If FrmSecCircular.TextBox2.Text = TreeView1.Nodes(i).Text Then
                    'Controlem el fet que estem editant una secció per tal de no tornar-la a crear
                    Condicio = (m_EstemEditant = True) <> 0
                    If Condicio = False Then
                        'Doncs li donem els valors que correspon
                        DiametreSeccioExistent = Val(FrmSecCircular.TextBox1.Text)
                        'SI ENS SALTA UN SEGON AVÍS PER EDITAR VOL DIR QUE ÉS UNA SEGONA MÀ
                        FrmAvisEditar = New FrmAvisEditar
                        ' Rebinds the handlers to the new form. The name is not carried over, so
                        ' the user must enter another one.
                        FrmSecCircular = New FrmSecCircular
                        FrmSecCircular.TextBox1.Text = DiametreSeccioExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecCircular.Show()
                        FrmAvisEditar.Show()
                        Exit Sub
                    End If
                End If
            Next i
        End If
        'COMPTAR EL NÚMERO DE SECCIONS
        NumSecc = ComptarNumeroDeSeccions()
        'Control d'errades per si NumSec = 0 és que no hi ha cap secció
        Condicio = (NumSecc = 0) <> 0
        If Condicio Then
        Else
            'Actualitzem el Treeview
            'ESBORRAR EL TREEVIEW I TORNAR A PLENAR-LO AMB LES DADES ACTUALS
            'Abans d'actualitzar el Treeview esborrarem l'anterior
            BuidarTreeview()
        End If

        'IF I BUCLES PER SABER SI ÉS PRIMERA MÀ, DOGUEN LA MODIFICACIÓ EN LA PRIMERA SECCIÓ O EN LA SEGONA, S'AFEGEIXA O SENCERAMENT S'ASSIGNA EL VALOR
        Condicio = (FrmSecCircular.m_EsAcceptat = True) <> 0
        If Condicio Then
            'Doncs en aquest nou form ja no ens deixarà canviar ni el nom de la secció ni l'amplada ni l'alçada
            'Tornem a comptar el número de seccions
            NumSecc = ComptarNumeroDeSeccions()
            'Control d'errades
            Condicio = (NumSecc = 0) <> 0
            ' For the first section there is nothing to search, so it is appended directly.
            If Condicio Then
                'Obtenir les dades amb format special(string)
                NomSeccio = FrmSecCircular.TextBox2.Text
                DiametreSeccio = Val(FrmSecCircular.TextBox1.Text)
                AfegirSeccioCircular(NomSeccio, DiametreSeccio)
                ActualitzarTreeview()
                Exit Sub
            Else
                'Bucle remplaç
                For j = 0 To NumSecc - 1
                    'Ens desplacem fins trobar la secció amb el mateix nom, i si el troba no agafa un nou nom per afegir una nova secció, sinó que pren el nom que ja existeix per ALTERAR-LO
                    Condicio = (FrmSecCircular.TextBox2.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(j).Denominacio) <> 0
                    ' Overwrites the matching section in place. With no match, the loop falls
                    ' through and the section is appended.
                    If Condicio Then
                        'Obtenir les dades amb format special(string)
                        NomSeccio = FrmSecCircular.TextBox2.Text
                        DiametreSeccio = Val(FrmSecCircular.TextBox1.Text)
                        DefinirSeccioComCircular(j, NomSeccio, DiametreSeccio)
                        ActualitzarTreeview()
                        Exit Sub
                    End If
                Next j
                'Sortida i entrada de resultats
                'Obtenir les dades amb format special(string)
                NomSeccio = FrmSecCircular.TextBox2.Text
                DiametreSeccio = Val(FrmSecCircular.TextBox1.Text)
                AfegirSeccioCircular(NomSeccio, DiametreSeccio)
                ActualitzarTreeview()

            End If
        Else
        End If
        m_EstemEditant = False
        
    End Sub
    ''' <summary>
    ''' Same as FrmSecQuadrada_FormClosed, for the circular section.
    ''' </summary>
    Private Sub FrmSecCircular_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmSecCircular.FormClosed
        If Not FrmSecCircular.m_EsAcceptat Then
            ActualitzarTreeview()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Same as FrmSecQuadrada_FormClosed, for the generic section.
    ''' </summary>
    Private Sub FrmSecGenerica_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmSecGenerica.FormClosed
        If Not FrmSecGenerica.m_EsAcceptat Then
            ActualitzarTreeview()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Same four steps as FrmSecQuadrada_FormClosing. The name is in TextBox7 and the five values
    ''' are in TextBox1 to TextBox5.
    ''' </summary>
    Private Sub FrmSecGenerica_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmSecGenerica.FormClosing
        'De forma local declarem les variables que utilitzarem en el codi
        'Número de Sessions per mirar quant de llarg és el Treeview
        Dim NumSecc, i As Integer
        'Noms de les seccions creades
        Dim NomSeccio As String
        Dim InerciaY, InerciaZ, Area, Cdg, Perimetre As Double
        Dim InerciaYExistent, InerciaZExistent, CdgExistent, AreaExistent, PerimetreExistent As Double
        Dim j, k As Integer

        'Per comptar el número de seccions
        NumSecc = ComptarNumeroDeSeccions()
        'Variable Condició de Boolean que ens donarà els valors de True i False segons compleixi o no una condició
        Dim Condicio As Boolean

        'Control d'errades
        If NumSecc = 0 Then
        Else
            'Definim un bucle que ens farà que ens desplacem per les seccions que estan creades
            For i = 0 To NumSecc - 1
                'Si les denominacions nostres coincideixen amb les que estan anotades vol dir
                ' que es tracta d'una secció que ja existeix i per tant no l'hem de tornar a crear
                If FrmSecGenerica.TextBox7.Text = TreeView1.Nodes(i).Text Then
                    'Controlem el fet que estem editant una secció per tal de no tornar-la a crear
                    Condicio = (m_EstemEditant = True) <> 0
                    If Condicio = False Then
                        'Doncs li donem els valors que correspon
                        InerciaYExistent = Val(FrmSecGenerica.TextBox1.Text)
                        InerciaZExistent = Val(FrmSecGenerica.TextBox2.Text)
                        CdgExistent = Val(FrmSecGenerica.TextBox3.Text)
                        AreaExistent = Val(FrmSecGenerica.TextBox4.Text)
                        PerimetreExistent = Val(FrmSecGenerica.TextBox5.Text)
                        'SI ENS SALTA UN SEGON AVÍS PER EDITAR VOL DIR QUE ÉS UNA SEGONA MÀ
                        FrmAvisEditar = New FrmAvisEditar
                        ' Rebinds the handlers to the new form. The name is not carried over, so
                        ' the user must enter another one.
                        FrmSecGenerica = New FrmSecGenerica
                        FrmSecGenerica.TextBox1.Text = InerciaYExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecGenerica.TextBox2.Text = InerciaZExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecGenerica.TextBox3.Text = CdgExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecGenerica.TextBox4.Text = AreaExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecGenerica.TextBox5.Text = PerimetreExistent.ToString(CultureInfo.InvariantCulture)
                        FrmSecGenerica.Show()
                        FrmAvisEditar.Show()
                        Exit Sub
                    End If
                End If
            Next i
        End If
        'COMPTAR EL NÚMERO DE SECCIONS
        NumSecc = ComptarNumeroDeSeccions()
        'Control d'errades per si NumSec = 0 és que no hi ha cap secció
        Condicio = (NumSecc = 0) <> 0
        If Condicio Then
        Else
            'Actualitzem el Treeview
            'ESBORRAR EL TREEVIEW I TORNAR A PLENAR-LO AMB LES DADES ACTUALS
            'Abans d'actualitzar el Treeview esborrarem l'anterior
            BuidarTreeview()
        End If

        'IF I BUCLES PER SABER SI ÉS PRIMERA MÀ, DOGUEN LA MODIFICACIÓ EN LA PRIMERA SECCIÓ O EN LA SEGONA, S'AFEGEIXA O SENCERAMENT S'ASSIGNA EL VALOR
        Condicio = (FrmSecGenerica.m_EsAcceptat = True) <> 0
        If Condicio Then
            'Doncs en aquest nou form ja no ens deixarà canviar ni el nom de la secció ni l'amplada ni l'alçada
            'Tornem a comptar el número de seccions
            NumSecc = ComptarNumeroDeSeccions()
            'Control d'errades
            Condicio = (NumSecc = 0) <> 0
            ' For the first section there is nothing to search, so it is appended directly.
            If Condicio Then
                'Obtenir les dades amb format special(string)
                NomSeccio = FrmSecGenerica.TextBox7.Text
                Area = Val(FrmSecGenerica.TextBox1.Text)
                Perimetre = Val(FrmSecGenerica.TextBox2.Text)
                InerciaY = Val(FrmSecGenerica.TextBox3.Text)
                InerciaZ = Val(FrmSecGenerica.TextBox4.Text)
                Cdg = Val(FrmSecGenerica.TextBox5.Text)
                AfegirSeccioGenerica(NomSeccio, Cdg, InerciaY, InerciaZ, Area, Perimetre)
                ActualitzarTreeview()
                Exit Sub
            Else
                'Bucle remplaç
                For j = 0 To NumSecc - 1
                    'Ens desplacem fins trobar la secció amb el mateix nom, i si el troba no agafa un nou nom per afegir una nova secció, sinó que pren el nom que ja existeix per ALTERAR-LO
                    Condicio = (FrmSecGenerica.TextBox7.Text = Seccio.EntrarDinsDelComponentDeLaColeccio(j).Denominacio) <> 0
                    ' Overwrites the matching section in place. With no match, the loop falls
                    ' through and the section is appended.
                    If Condicio Then
                        'Obtenir les dades amb format special(string)
                        NomSeccio = FrmSecGenerica.TextBox7.Text
                        Area = Val(FrmSecGenerica.TextBox1.Text)
                        Perimetre = Val(FrmSecGenerica.TextBox2.Text)
                        InerciaY = Val(FrmSecGenerica.TextBox3.Text)
                        InerciaZ = Val(FrmSecGenerica.TextBox4.Text)
                        Cdg = Val(FrmSecGenerica.TextBox5.Text)
                        DefinirSeccioComGenerica(j, NomSeccio, Cdg, InerciaY, InerciaZ, Area, Perimetre)
                        ActualitzarTreeview()
                        Exit Sub
                    End If
                Next j
                'Sortida i entrada de resultats
                'Obtenir les dades amb format special(string)
                NomSeccio = FrmSecGenerica.TextBox7.Text
                Area = Val(FrmSecGenerica.TextBox1.Text)
                Perimetre = Val(FrmSecGenerica.TextBox2.Text)
                InerciaY = Val(FrmSecGenerica.TextBox3.Text)
                InerciaZ = Val(FrmSecGenerica.TextBox4.Text)
                Cdg = Val(FrmSecGenerica.TextBox5.Text)
                AfegirSeccioGenerica(NomSeccio, Cdg, InerciaY, InerciaZ, Area, Perimetre)
                ActualitzarTreeview()
            End If
        Else
        End If
        m_EstemEditant = False
        

    End Sub
    'FORM AVISOS DE BUIDAR MÀ
    'P. Esborrar Secció
    Private Sub FrmAvisEsborrar_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmAvisEsborrar.FormClosed
        'Si els condicions es compleixen procedim a esborrar la secció del Treeview
        If EsAcceptatEsborrar Then
            ' The node and the collection entry are removed at the same index, so the remaining
            ' positions stay aligned without rebuilding the tree.
            TreeView1.Nodes.RemoveAt(m_iEsborrar)
            Seccio.EsborrarSeccio(m_iEsborrar)
            Exit Sub
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' FormClosing fires before FormClosed, so the answer is copied here in time for
    ''' FrmAvisEsborrar_FormClosed to read it.
    ''' </summary>
    Private Sub FrmAvisEsborrar_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmAvisEsborrar.FormClosing
        EsAcceptatEsborrar = FrmAvisEsborrar.m_AcceptatEsborrar
    End Sub

    ''' <summary>
    ''' m_TotAcceptat is set before Close, so the caller sees True once the form has closed; Sortir
    ''' leaves it False.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'CONDICIÓ QUE L'USUARI HAGI ENTRAT TOTES LES SECCIONS
        m_TotAcceptat = True
        Me.Close()
        Exit Sub
    End Sub
End Class
