Imports Xunit
Imports POSTit

''' <summary>
''' The tendon window as the program joins it: FrmPrincipal's "Següent-->" opens the FrmTendons
''' default instance on a beam of two spans (10 m and 12 m, section 30 x 60), whose points live in
''' PuntDinsTram, DataGridView2 and the Punts table of Punts.mdb beside this assembly. Dialogs are
''' answered from a timer while their ShowDialog runs, as a user would answer them.
''' </summary>
Public Class TendonsTests
    Implements IDisposable

    Private ReadOnly Errors As New List(Of Exception)
    Private Frm As FrmPrincipal
    Private Tendons As FrmTendons

    Public Sub New()
        AddHandler Application.ThreadException, AddressOf GuardarError
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf GuardarError
        If Tendons IsNot Nothing Then Tendons.Close()
        If Frm IsNot Nothing Then Frm.Close()
        AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
    End Sub

    Private Sub GuardarError(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        Errors.Add(e.Exception)
    End Sub

    ''' <summary>
    ''' Starts as TramsTests does (continue, a concrete and an active steel, a 30 x 60 section), adds
    ''' the two spans and presses "Següent-->".
    ''' </summary>
    Private Sub ObrirTendons()
        Frm = New TramsTests().Arrencar()
        Frm.Button3_Click(Nothing, EventArgs.Empty)
        Frm.Button3_Click(Nothing, EventArgs.Empty)
        Frm.DataSet11.Trams(0).Longitud = 10
        Frm.DataSet11.Trams(1).Longitud = 12
        Frm.Button5_Click(Nothing, EventArgs.Empty)
        Frm.Button1_Click(Nothing, EventArgs.Empty)
        Tendons = Global.POSTit.My.MyProject.Forms.FrmTendons
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs Obrir, which shows a dialog of type T modally, and answers the dialog with Resposta once
    ''' it is on screen (a dialog the answer leaves open is closed). Returns after it has closed.
    ''' </summary>
    Private Sub AmbDialeg(Of T As Form)(ByVal Resposta As Action(Of T), ByVal Obrir As Action)
        Dim Contestat As Boolean = False
        Dim Rellotge As New Timer With {.Interval = 50}
        AddHandler Rellotge.Tick,
            Sub()
                If Contestat Then Return
                For Each f As T In Application.OpenForms.OfType(Of T)().ToArray()
                    If f.Visible Then
                        Contestat = True
                        f.BeginInvoke(New MethodInvoker(Sub()
                                                            Try
                                                                Resposta(f)
                                                            Finally
                                                                If f.Visible Then f.Close()
                                                            End Try
                                                        End Sub))
                        Exit For
                    End If
                Next
            End Sub
        Rellotge.Start()
        Try
            Obrir()
        Finally
            Rellotge.Stop()
            Rellotge.Dispose()
        End Try
        Assert.True(Contestat, GetType(T).Name & " was not shown")
        ' The dialogs' FormClosed handlers redraw (and rebuild m_Tendo) from Timer1.
        Dim Limit As Date = Now.AddSeconds(10)
        Do While Tendons.Timer1.Enabled AndAlso Now < Limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Raises a protected On... method, as the mouse or the grid would.</summary>
    Private Shared Sub Disparar(ByVal Objecte As Object, ByVal Metode As String, ByVal Args As EventArgs)
        Objecte.GetType().GetMethod(Metode, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Objecte, {Args})
    End Sub

    Private Sub Ratoli(ByVal Metode As String, ByVal XGlobal As Double)
        Disparar(Tendons, Metode, New MouseEventArgs(MouseButtons.Left, 1, PixelDeX(XGlobal), 350, 0))
    End Sub

    ''' <summary>
    ''' The pixel where DibuixarPunt draws a point at XGlobal metres from the start of the beam: the
    ''' 22 m fill 0.9 of 0.9 of FrmPrincipal's width, centred.
    ''' </summary>
    Private Function PixelDeX(ByVal XGlobal As Double) As Integer
        Dim L As Double = 22
        Dim F As Double = L / 0.9 / 0.9
        Dim X0 As Double = -0.05 * F - (0.9 * F - L) / 2
        Return CInt((XGlobal - X0) / F * Frm.Size.Width)
    End Function

    ''' <summary>Each point as "span:x:z" in the collection, the grid and the Punts table.</summary>
    Private Function Estat() As String()
        Dim Coleccio As New List(Of String), Graella As New List(Of String), Taula As New List(Of String)
        For i As Integer = 0 To PuntDinsTram.ComptarNumeroDePunts - 1
            With PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i)
                Coleccio.Add(String.Format("{0}:{1}:{2}", .Tram.Denominacio, .CoordenadaX, .CoordenadaZ))
            End With
        Next
        For Each Fila As DataGridViewRow In Tendons.DataGridView2.Rows
            Graella.Add(String.Format("{0}:{1}:{2}", Fila.Cells(1).Value, Fila.Cells(2).Value, Fila.Cells(3).Value))
        Next
        Dim d As New DataSet3
        Tendons.OleDbDataAdapter1.Fill(d)
        For Each Fila As DataSet3.PuntsRow In d.Punts.Rows.Cast(Of DataSet3.PuntsRow).OrderBy(Function(r) r.Punt)
            Taula.Add(String.Format("{0}:{1}:{2}", Fila.TramPertany, Fila.CoordX, Fila.CoordZ))
        Next
        Assert.Equal(Coleccio, Graella)
        Assert.Equal(Coleccio, Taula)
        Return Coleccio.ToArray()
    End Function

    <Fact>
    Public Sub DosTramsRebenElsPuntsInicials()
        ObrirTendons()
        Assert.True(Tendons.Visible)
        Assert.Equal({"1:0:0.3", "1:5:0.55", "2:0:0.05", "2:6:0.55", "2:12:0.3"}, Estat())
        Assert.Equal({0.0, 5, 10, 16, 22}, Tendons.DataGridView2.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDbl(r.Cells(5).Value)))
        ' The three buttons at the foot of the window lie within Panel1's height, so they can be seen.
        For Each b As Button In {Tendons.Button7, Tendons.Button1, Tendons.Button2}
            Assert.InRange(b.Bottom, b.Height, Tendons.Panel1.ClientSize.Height)
        Next
    End Sub

    ''' <summary>
    ''' A click lands where the drawing puts that position: in delete mode the mouse over the point
    ''' drawn at 16 m picks point 4, and in add mode a click drawn at 18.7 m offers span 2 at the
    ''' division 9 m into it.
    ''' </summary>
    <Fact>
    Public Sub UnClicCauOnElDibuixPosaLaPosicio()
        ObrirTendons()
        Tendons.EsborrarPuntToolStripMenuItem.PerformClick()
        Ratoli("OnMouseMove", 16)
        Assert.Equal(3, Tendons.m_PuntSeleccionat)

        Tendons.AfegirPuntToolStripMenuItem.PerformClick()
        Dim Tram As String = Nothing, X As String = Nothing
        AmbDialeg(Of FrmAfegirPunt)(Sub(d)
                                        Tram = d.TextBox2.Text
                                        X = d.TextBox3.Text
                                        d.Button2.PerformClick()
                                    End Sub, Sub() Ratoli("OnMouseClick", 18.7))
        Assert.Equal("2", Tram)
        Assert.Equal(9.0, Val(X), 6)
        Assert.Equal(5, PuntDinsTram.ComptarNumeroDePunts)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub AfegirEditarIEsborrarMantenenColeccioGraellaITaulaEnOrdre()
        ObrirTendons()
        Tendons.AfegirPuntToolStripMenuItem.PerformClick()
        AmbDialeg(Of FrmAfegirPunt)(Sub(d)
                                        d.TextBox4.Text = "0.4"
                                        d.Button1.PerformClick()
                                    End Sub, Sub() Ratoli("OnMouseClick", 7.7))
        Assert.Equal({"1:0:0.3", "1:5:0.55", "1:8:0.4", "2:0:0.05", "2:6:0.55", "2:12:0.3"}, Estat())

        AmbDialeg(Of FrmEsborrarEditar)(Sub(d)
                                            d.TextBox4.Text = "0.5"
                                            d.Button1.PerformClick()
                                        End Sub, Sub() Disparar(Tendons.DataGridView2, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 4)))
        Assert.Equal({"1:0:0.3", "1:5:0.55", "1:8:0.4", "2:0:0.05", "2:6:0.5", "2:12:0.3"}, Estat())

        Tendons.EsborrarPuntToolStripMenuItem.PerformClick()
        Ratoli("OnMouseMove", 8)
        AmbDialeg(Of FrmEsborrarEditar)(Sub(d) d.Button1.PerformClick(), Sub() Ratoli("OnMouseClick", 8))
        Assert.Equal({"1:0:0.3", "1:5:0.55", "2:0:0.05", "2:6:0.5", "2:12:0.3"}, Estat())
        Assert.Equal({1, 2, 3, 4, 5}, Tendons.DataSet31.Punts.Rows.Cast(Of DataSet3.PuntsRow).Select(Function(r) CInt(r.Punt)))
        Assert.Empty(Errors)
    End Sub

    ''' <summary>
    ''' A steel added from this window's Materials menu can be chosen in the post-tensioning data,
    ''' and the accepted data reach the tendon (its modulus from the steel) and the module (its
    ''' relaxation, rho80 in %).
    ''' </summary>
    <Fact>
    Public Sub LesDadesDePosttesatArribenAlTendo()
        ' The module's settings are shared with the other tests: they get their values back.
        Dim Abans() As Double = {m_CoeficientDeFriccioEnCorba, m_ForçaPosttesatInicialCostatEsquerra, m_ForçaPosttesatInicialCostatDret, m_ModulElasticitatDeLaArmaduraActiva, m_CoeficientRelaxacioAcer, m_AcerConcret}
        Try
            ProvarLesDadesDePosttesat()
        Finally
            m_CoeficientDeFriccioEnCorba = Abans(0) : m_ForçaPosttesatInicialCostatEsquerra = Abans(1) : m_ForçaPosttesatInicialCostatDret = Abans(2)
            m_ModulElasticitatDeLaArmaduraActiva = Abans(3) : m_CoeficientRelaxacioAcer = Abans(4) : m_AcerConcret = CInt(Abans(5))
        End Try
    End Sub

    Private Sub ProvarLesDadesDePosttesat()
        ObrirTendons()
        AmbDialeg(Of FrmMaterials.FrmMaterial)(Sub(d)
                                                   d.ClasseAcerActiu.DefinirMaterial("Y 1770 S7", 195000000000.0, 0.3, 75000000000.0, 0.000012, 7850, 77000, 1770000000, 0.035, 2.0)
                                                   d.m_TotEstaAcceptat = True
                                                   d.Close()
                                               End Sub, Sub() Tendons.DefinirMaterialsToolStripMenuItem.PerformClick())
        AmbDialeg(Of FrmDadesTendo)(Sub(d)
                                        d.TextBox1.Text = "0.19"
                                        d.TextBox3.Text = "1200000"
                                        d.ComboBox1.SelectedIndex = 1
                                        d.Button1.PerformClick()
                                    End Sub, Sub() Tendons.Button1.PerformClick())
        Assert.Equal("CALCULAR", Tendons.Button1.Text)
        Assert.Equal(0.19, m_Tendo.CoeficientDeFriccioEnCorba)
        Assert.Equal(1200000.0, m_Tendo.ForçaPosttesatInicial)
        Assert.Equal(195000000000.0, m_Tendo.ModulElasticitatDeLaArmaduraActiva)
        Assert.Equal(0.02, m_CoeficientRelaxacioAcer, 9)
        Assert.Empty(Errors)
    End Sub

    ''' <summary>
    ''' A straight, level tendon gives a constant depth and an all-zero slope: both charts draw, and a
    ''' click reads 0 off the slope chart.
    ''' </summary>
    <Fact>
    Public Sub LesGrafiquesDUnTendoRecteEsDibuixenILlegeixenUnClic()
        ObrirTendons()
        For i As Integer = 0 To PuntDinsTram.ComptarNumeroDePunts - 1
            With PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i)
                EditarPuntDeLaColeccio(i, .CoordenadaX, 0.3, .DistanciaPuntInflexio, 0, .Tram)
            End With
        Next
        Dim Llegit As Double = Double.NaN, Fondaria As Double = Double.NaN
        Dim Grafiques As FrmGrafiquesGeometriques = Nothing
        AmbDialeg(Of FrmGrafiquesGeometriques)(Sub(d)
                                                   Grafiques = d
                                                   d.Grafic2.SimulacioMouseClick(d.Grafic2.Width / 2)
                                                   d.Grafic1.SimulacioMouseClick(d.Grafic1.Width / 2)
                                                   Llegit = d.Grafic2.Interpolacio(11)
                                                   Fondaria = d.Grafic1.Interpolacio(11)
                                                   d.Close()
                                               End Sub, Sub() Tendons.Button3.PerformClick())
        Assert.Empty(Errors)
        Assert.Equal(0.0, Llegit, 9)
        Assert.Equal(-0.3, Fondaria, 9)
        Assert.False(Grafiques.Grafic1.Visible)
        Assert.False(Grafiques.Grafic2.Visible)
    End Sub
End Class
