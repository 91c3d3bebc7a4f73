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
    ''' without Enter, presses any button named on its own (while the form is open), and presses
    ''' Acceptar. A form left open after that (rejected) is closed with Close, as with the window's X.
    ''' </summary>
    Private Sub Afegir(Of T As Form)(ByVal Boto As Integer, ByVal ParamArray Caixes() As String)
        Dim Rellotge As New Timer With {.Interval = 30}
        AddHandler Rellotge.Tick, Sub()
                                      Dim Frm As T = Obert(Of T)()
                                      If Frm Is Nothing Then Exit Sub
                                      Rellotge.Stop()
                                      For Each Caixa In Caixes
                                          If Not Caixa.Contains("=") Then
                                              If Frm.Visible Then CType(Control(Frm, Caixa), Button).PerformClick()
                                          Else
                                              Control(Frm, Caixa.Split("="c)(0)).Text = Caixa.Split("="c)(1)
                                          End If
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
        ' Editar and Eliminar with nothing selected do nothing.
        CType(Control(F, "Button3"), Button).PerformClick()
        CType(Control(F, "Button4"), Button).PerformClick()
        Assert.Null(Obert(Of FrmAvisEsborrar)())
        Afegir(Of FrmSecGenerica)(6, "TextBox1=1000", "TextBox2=130", "TextBox3=833", "TextBox4=500", "TextBox5=5", "TextBox7=G")
        Dim Arbre = CType(Control(F, "TreeView1"), TreeView)
        Arbre.SelectedNode = Arbre.Nodes(0)
        CType(Control(F, "Button3"), Button).PerformClick()
        Dim Edicio = Obert(Of FrmSecGenerica)()
        Assert.Equal({"833", "500", "5"}, {Control(Edicio, "TextBox3").Text, Control(Edicio, "TextBox4").Text, Control(Edicio, "TextBox5").Text})
        Control(Edicio, "TextBox4").Text = "600"
        CType(Control(Edicio, "Button1"), Button).PerformClick()
        Assert.Equal({5.0, 833, 600}, {F.Seccio(0).CentreDeGravetatZ, F.Seccio(0).InerciaY, F.Seccio(0).InerciaZ})

        ' "40cm" passes Acceptar (Val reads 40), and the form reopened for a new name gets 40.
        Afegir(Of FrmSecQuadrada)(1, "TextBox1=40cm", "TextBox3=G")
        Assert.Equal({"FrmAvisEditar"}, Avisos)
        Assert.Equal("40", Control(Obert(Of FrmSecQuadrada)(), "TextBox1").Text)
        Obert(Of FrmSecQuadrada)().Close()
        Assert.Equal(1, CInt(F.Seccio.ComptarNumeroDeSeccions()))
        Assert.Equal(6, CInt(F.Seccio(0).K1))
        Assert.Equal(1, Arbre.Nodes.Count)
    End Sub

    ''' <summary>
    ''' Under a culture whose decimal separator is a comma, the sizes that the forms write into their
    ''' boxes (corrections, I overhangs, an edited section's values) are read back whole by Val:
    ''' rectangle 12.5 wide raised to 10 high; T with haunch raised to 5.5 + 5 = 10.5 high; I 8 wide
    ''' (web "5abc") widened to 10, overhang 2.5; the rectangle edited and accepted unchanged.
    ''' </summary>
    <Fact>
    Public Sub LesMidesQueEscriuenElsFormularisEsLlegeixenSenceres()
        Dim Cultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ca-ES")
        Try
            Afegir(Of FrmSecQuadrada)(1, "TextBox1=12.5", "TextBox2=5", "TextBox3=R", "Button1")
            Afegir(Of FrmSecTeCartela)(3, "TextBox2=10", "TextBox3=5.5", "TextBox7=TC", "Button1")
            Afegir(Of FrmSecI)(4, "TextBox1=8", "TextBox5=5abc", "TextBox8=I", "Button1")
            Assert.Equal({"FrmAvis", "FrmAvis3", "FrmAvis4"}, Avisos)
            Assert.Equal({12.5, 10, 10.5, 10, 2.5}, {F.Seccio(0).K2, F.Seccio(0).K3, F.Seccio(1).K3, F.Seccio(2).K2, F.Seccio(2).K6})
            Dim Arbre = CType(Control(F, "TreeView1"), TreeView)
            Arbre.SelectedNode = Arbre.Nodes(0)
            CType(Control(F, "Button3"), Button).PerformClick()
            CType(Control(Obert(Of FrmSecQuadrada)(), "Button1"), Button).PerformClick()
            Assert.Equal(12.5, F.Seccio(0).K2)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
        End Try
    End Sub

    ''' <summary>
    ''' A T with haunch whose six boxes are all empty gets one default per Acceptar (the width, from
    ''' web and haunch, once the web has one), is raised to the minimum width of 10, and is stored.
    ''' </summary>
    <Fact>
    Public Sub TeAmbCartelaBuidaRepOElsValorsPerDefecte()
        Afegir(Of FrmSecTeCartela)(3, {"TextBox1=", "TextBox2=", "TextBox3=", "TextBox4=", "TextBox5=", "TextBox6=", "TextBox7=TC"}.Concat(Enumerable.Repeat("Button1", 8)).ToArray())
        Assert.Equal(1, CInt(F.Seccio.ComptarNumeroDeSeccions()))
        Assert.Equal({10.0, 10, 2, 2, 2, 2}, {F.Seccio(0).K2, F.Seccio(0).K3, F.Seccio(0).K4, F.Seccio(0).K5, F.Seccio(0).K6, F.Seccio(0).K7})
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
