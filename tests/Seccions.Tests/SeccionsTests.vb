Imports Xunit
Imports ClasseFrmSeccions

''' <summary>
''' ClasseFrmSeccions: FrmSeccions as POSTit uses it. Its toolbar opens each section form modally; the form is filled
''' and accepted (Button1), and the section lands in FrmSeccions.Seccio. The modal forms are driven
''' from WinForms timers, which keep ticking inside their message loops. Every warning that appears
''' is recorded and answered with its first button, as a user would.
''' </summary>
Public Class SeccionsTests
    Implements IDisposable

    Private ReadOnly F As New FrmSeccions
    Private ReadOnly Avisos As New List(Of String)
    Private WithEvents Vigia As New Timer With {.Interval = 30}

    Public Sub New()
        F.Show()
        Vigia.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Vigia.Stop()
        F.Dispose()
    End Sub

    Private Sub Vigia_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Vigia.Tick
        For Each Avis As FormulariAvis In Application.OpenForms.OfType(Of FormulariAvis)().Where(Function(o) o.Visible).ToArray()
            Avisos.Add(Avis.GetType().Name)
            Avis.Controls.OfType(Of Button)().First(Function(b) CInt(b.Tag) = 0).PerformClick()
        Next
    End Sub

    Private Shared Function Control(ByVal Frm As Form, ByVal Nom As String) As Control
        Return Frm.Controls.Find(Nom, True)(0)
    End Function

    Private Shared Function Obert(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(o) o.Visible)
    End Function

    Private Shared Sub Esperar()
        For k = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(15)
        Next
    End Sub

    ''' <summary>
    ''' Clicks toolbar button Boto, and once its form T is open fills the boxes ("TextBoxN=valor"),
    ''' without Enter, and presses Acceptar. A form left open after that (rejected) is closed with
    ''' Close, as with the window's X.
    ''' </summary>
    Private Sub Afegir(Of T As Form)(ByVal Boto As Integer, ByVal ParamArray Caixes() As String)
        Dim Rellotge As New Timer With {.Interval = 30}
        AddHandler Rellotge.Tick, Sub()
                                      Dim Frm As T = Obert(Of T)()
                                      If Frm Is Nothing Then Exit Sub
                                      Rellotge.Stop()
                                      For Each Caixa In Caixes
                                          Control(Frm, Caixa.Split("="c)(0)).Text = Caixa.Split("="c)(1)
                                      Next
                                      CType(Control(Frm, "Button1"), Button).PerformClick()
                                      If Frm.Visible Then Frm.Close()
                                  End Sub
        Rellotge.Start()
        CType(Control(F, "ToolStrip1"), ToolStrip).Items("ToolStripButton" & Boto).PerformClick()
        Rellotge.Dispose()
        Esperar()
    End Sub

    ' Expected values worked by hand (cm): rectangle 40×60; T 40 wide, 50 high, flange and web 10;
    ' T with haunch 30×30, flanges, web and haunch 5; I 30 top, 40 bottom (typed without Enter: the
    ' overhangs must follow), 30 high, all thicknesses 5; circle Ø20; generic given directly.
    <Fact>
    Public Sub CadaTipusEsDesaAmbLesSevesPropietats()
        Afegir(Of FrmSecQuadrada)(1, "TextBox1=40", "TextBox2=60", "TextBox3=R")
        Afegir(Of FrmSecTe)(2, "TextBox1=40", "TextBox2=50", "TextBox3=10", "TextBox4=10", "TextBox5=T")
        Afegir(Of FrmSecTeCartela)(3, "TextBox7=TC")
        Afegir(Of FrmSecI)(4, "TextBox9=40", "TextBox8=I")
        Afegir(Of FrmSecCircular)(5, "TextBox1=20", "TextBox2=C")
        Afegir(Of FrmSecGenerica)(6, "TextBox1=1000", "TextBox2=130", "TextBox3=833", "TextBox4=500", "TextBox5=5", "TextBox7=G")

        ' Area, perimeter, centroid depth, Iy, Iz
        Dim Esperat As Double(,) = {
            {2400, 200, 30, 720000, 320000},
            {800, 180, 17.5, 181666.667, 56666.667},
            {325, 120, 2937.5 / 325, 22407.853, 12864.583},
            {450, 190, 7375 / 450.0, 57881.944, 38125},
            {100 * Math.PI, 20 * Math.PI, 10, 2500 * Math.PI, 2500 * Math.PI},
            {1000, 130, 5, 833, 500}}
        Assert.Empty(Avisos)
        Assert.Equal(6, CInt(F.Seccio.ComptarNumeroDeSeccions()))
        Assert.Equal(6, CType(Control(F, "TreeView1"), TreeView).Nodes.Count)
        For i = 0 To 5
            With F.Seccio(i)
                Assert.Equal(i + 1, CInt(.K1))
                Dim Valors = {.Area, .Perimetre, .CentreDeGravetatZ, .InerciaY, .InerciaZ}
                For j = 0 To 4
                    Assert.Equal(Esperat(i, j), Valors(j), 3)
                Next
            End With
        Next
        CType(Control(F, "Button1"), Button).PerformClick()
        Assert.True(F.m_TotAcceptat)
    End Sub

    ''' <summary>
    ''' The generic section keeps centroid, Iy and Iz in their own slots through an edit; after that
    ''' edit a new section under the same name is refused (FrmAvisEditar), not written over it.
    ''' </summary>
    <Fact>
    Public Sub GenericaEditadaIElNomRepetit()
        Afegir(Of FrmSecGenerica)(6, "TextBox1=1000", "TextBox2=130", "TextBox3=833", "TextBox4=500", "TextBox5=5", "TextBox7=G")
        Dim Arbre = CType(Control(F, "TreeView1"), TreeView)
        Arbre.SelectedNode = Arbre.Nodes(0)
        CType(Control(F, "Button3"), Button).PerformClick()
        Dim Edicio = Obert(Of FrmSecGenerica)()
        Assert.Equal({"833", "500", "5"}, {Control(Edicio, "TextBox3").Text, Control(Edicio, "TextBox4").Text, Control(Edicio, "TextBox5").Text})
        Control(Edicio, "TextBox4").Text = "600"
        CType(Control(Edicio, "Button1"), Button).PerformClick()
        Assert.Equal({5.0, 833, 600}, {F.Seccio(0).CentreDeGravetatZ, F.Seccio(0).InerciaY, F.Seccio(0).InerciaZ})

        Afegir(Of FrmSecQuadrada)(1, "TextBox3=G")
        Assert.Equal({"FrmAvisEditar"}, Avisos)
        Obert(Of FrmSecQuadrada)().Close()
        Assert.Equal(1, CInt(F.Seccio.ComptarNumeroDeSeccions()))
        Assert.Equal(6, CInt(F.Seccio(0).K1))
        Assert.Equal(1, Arbre.Nodes.Count)
    End Sub

    ''' <summary>
    ''' With a rectangle already loaded (as POSTit loads its sections), a T whose width is typed as 5
    ''' without Enter is refused with FrmAvis2. The form is then closed with its X: nothing is stored
    ''' and the tree keeps its node.
    ''' </summary>
    <Fact>
    Public Sub EntradaRebutjadaNoEsDesa()
        F.Seccio.AfegirSeccioQuadrada("R", 30, 60)
        F.ActualitzarTreeview()
        Afegir(Of FrmSecTe)(2, "TextBox1=5", "TextBox5=T")
        Assert.Equal({"FrmAvis2"}, Avisos)
        Assert.Equal(1, CInt(F.Seccio.ComptarNumeroDeSeccions()))
        Assert.Equal(1, CType(Control(F, "TreeView1"), TreeView).Nodes.Count)
    End Sub
End Class
