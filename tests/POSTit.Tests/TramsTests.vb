Imports Xunit
Imports POSTit

''' <summary>
''' Start, spans and nodes, options and leave, through FrmPrincipal as the program joins them: its
''' default instance (the one MdlPrincipal reads), its own handlers, and the SQLite files that
''' Dades.targets puts beside this assembly (|DataDirectory|).
''' </summary>
Public Class TramsTests
    Implements IDisposable

    Private ReadOnly Vistos As New List(Of String)
    Private Frm As FrmPrincipal
    Private SortirAlInici As Boolean

    ''' <summary>
    ''' Shows FrmPrincipal as SplashScreen1 does and answers each dialog of the start as a user
    ''' would: continue (or leave), accept a concrete and an active steel, accept a 30 x 60 section.
    ''' TendonsTests starts the same way.
    ''' </summary>
    Friend Function Arrencar(Optional ByVal Sortir As Boolean = False) As FrmPrincipal
        SortirAlInici = Sortir
        AppDomain.CurrentDomain.SetData("DataDirectory", IO.Path.GetDirectoryName(GetType(TramsTests).Assembly.Location))
        ClasseSeccions = New Clase_Seccio.CColSeccio
        ClasseFormigo = New ClasseFormigó.CColFormigó
        ClasseAcerActiu = New ClasseAcer.CColAcer
        PuntDinsTram = New ClassePuntDinsTram.CColPuntDinsTram
        Trams = Nothing
        Global.POSTit.My.MyProject.Forms.FrmPrincipal = Nothing
        Global.POSTit.My.MyProject.Forms.FrmTendons = Nothing
        Frm = Global.POSTit.My.MyProject.Forms.FrmPrincipal

        Dim Rellotge As New Timer With {.Interval = 50}
        AddHandler Rellotge.Tick, AddressOf ContestarDialegs
        Rellotge.Start()
        ' Leaving at the start closes the window, as it does when SplashScreen1 shows it modally.
        If Sortir Then Frm.ShowDialog() Else Frm.Show()
        Dim Limit As Date = Now.AddSeconds(10)
        Do While Not If(Sortir, Not Frm.Visible, Vistos.Count = 3) AndAlso Now < Limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Rellotge.Stop()
        Return Frm
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
    End Sub

    ''' <summary>
    ''' Each answer is posted with BeginInvoke, so that the dialog it opens next runs its modal loop
    ''' after this Tick has returned (Mono does not re-enter a Tick that is still running).
    ''' </summary>
    Private Sub ContestarDialegs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            Dim Nom As String = f.GetType().Name
            If Vistos.Contains(Nom) OrElse Not f.Visible Then Continue For
            If TypeOf f Is FrmInici Then
                Vistos.Add(Nom)
                With CType(f, FrmInici)
                    f.BeginInvoke(New MethodInvoker(AddressOf If(SortirAlInici, .Button2, .Button1).PerformClick))
                End With
            ElseIf TypeOf f Is FrmMaterials.FrmMaterial Then
                Vistos.Add(Nom)
                With CType(f, FrmMaterials.FrmMaterial)
                    .ClasseFormigo.DefinirMaterial("HA-25", 27264000000.0, 0.2, 11360000000.0, 0.00001, 2500, 25000, 25000000, 33000000, 16666666.7, 1.5, 1)
                    .ClasseAcerActiu.DefinirMaterial("Y 1860 S7", 190000000000.0, 0.3, 73000000000.0, 0.000012, 7850, 77000, 1860000000, 0.035, 2.5)
                    .m_TotEstaAcceptat = True
                End With
                f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
            ElseIf TypeOf f Is ClasseFrmSeccions.FrmSeccions Then
                Vistos.Add(Nom)
                With CType(f, ClasseFrmSeccions.FrmSeccions)
                    .Seccio.AfegirSeccioQuadrada("R30x60", 30, 60)
                    .m_TotAcceptat = True
                End With
                f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
            End If
        Next
    End Sub

    Private Sub AfegirDosTrams()
        Frm.Button3_Click(Nothing, EventArgs.Empty)
        Frm.Button3_Click(Nothing, EventArgs.Empty)
        Frm.DataSet11.Trams(0).Longitud = 10
        Frm.DataSet11.Trams(1).Longitud = 12
        Frm.DataSet21.Nusos(2).Tipus = "Encastat"
        Frm.Button5_Click(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>Rows now in the database files, read back through the form's own adapters.</summary>
    Private Function FilesALaBase() As Integer()
        Dim d1 As New DataSet1, d2 As New DataSet2
        Frm.OleDbDataAdapter1.Fill(d1)
        Frm.OleDbDataAdapter2.Fill(d2)
        Return {d1.Trams.Count, d2.Nusos.Count}
    End Function

    <Fact>
    Public Sub LArrencadaPassaPerIniciMaterialsISeccions()
        Arrencar()
        Try
            Assert.Equal({"FrmInici", "FrmMaterial", "FrmSeccions"}, Vistos)
            Assert.True(Frm.Button3.Enabled)
            Assert.Equal("HA-25", Frm.MaterialDataGridViewComboBoxColumn.Items(0))
        Finally
            Frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SortirALIniciTancaLaFinestraPrincipal()
        Arrencar(Sortir:=True)
        Assert.Equal({"FrmInici"}, Vistos)
        Assert.False(Frm.Visible)
    End Sub

    <Fact>
    Public Sub DosTramsEntrenALesColeccionsIALesTaules()
        Arrencar()
        Try
            AfegirDosTrams()
            Assert.Equal(2, CInt(Trams.ComptarNumeroDeTrams))
            Assert.Equal(12.0, Trams.EntrarDinsDelComponentDeLaColeccio(1).Longitud)
            Assert.Equal("R30x60", Trams.EntrarDinsDelComponentDeLaColeccio(1).Seccio.Denominacio)
            Assert.Equal(3, Nusos.ComptarNumeroDeNusos)
            Assert.Equal("Encastat", Nusos.EntrarDinsDelComponentDeLaColeccio(2).Tipus)
            ' An upper pillar lands on the upper side when the beam is rebuilt.
            Frm.DataSet21.Nusos(1).Tipus = "Pilar Superior"
            Frm.Button5_Click(Nothing, EventArgs.Empty)
            Assert.Null(Nusos.EntrarDinsDelComponentDeLaColeccio(1).SeccioPilarInferior)
            Assert.Equal("R30x60", Nusos.EntrarDinsDelComponentDeLaColeccio(1).SeccioPilarSuperior.Denominacio)
            Assert.Equal({2, 3}, FilesALaBase())
        Finally
            Frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EsborrarElDarrerTramTreuElTramIElSeuNus()
        Arrencar()
        Try
            AfegirDosTrams()
            Frm.Button4_Click(Nothing, EventArgs.Empty)
            Assert.Equal(1, Frm.DataGridView3.Rows.Count)
            Assert.Equal(2, Frm.DataGridView4.Rows.Count)
            Assert.Equal(1, CInt(Trams.ComptarNumeroDeTrams))
            Assert.Equal({1, 2}, FilesALaBase())
        Finally
            Frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Edits reach the files through the UPDATE texts (checked against the original values), and
    ''' Sortir deletes every row through the DELETE texts.
    ''' </summary>
    <Fact>
    Public Sub LesTaulesFanElViatgeFinsALaBaseIEsBuidenEnSortir()
        Arrencar()
        Try
            AfegirDosTrams()
            Frm.DataSet11.Trams(1).Longitud = 7.5
            Frm.OleDbDataAdapter1.Update(Frm.DataSet11)
            Dim d1 As New DataSet1
            Frm.OleDbDataAdapter1.Fill(d1)
            Assert.Equal(7.5, d1.Trams(1).Longitud)
            Assert.Equal("HA-25", d1.Trams(1).Material)
        Finally
            Frm.Close()
        End Try
        Assert.Equal({0, 0}, FilesALaBase())
    End Sub

    ''' <summary>
    ''' A span without length, or a node without material, stops the rebuild: the collections stay
    ''' as they were.
    ''' </summary>
    <Fact>
    Public Sub UnaGraellaAmbDadesQueFaltenNoEsAccepta()
        Arrencar()
        Try
            AfegirDosTrams()
            Dim Abans As ClasseTram.CColTram = Trams
            Frm.DataSet11.Trams(1).Longitud = 0
            Frm.Button5_Click(Nothing, EventArgs.Empty)
            Assert.True(m_FaltenDadesAlGrid3)
            Assert.Same(Abans, Trams)

            Frm.DataSet11.Trams(1).Longitud = 12
            Frm.DataSet21.Nusos(1).SetMaterialNull()
            Frm.Button5_Click(Nothing, EventArgs.Empty)
            Assert.True(m_FaltenDadesAlGrid4)
            Assert.Same(Abans, Trams)
        Finally
            Frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Points left in Punts by a session that was killed are emptied when the program is left from
    ''' the start dialog, before the tendon window has ever been opened.
    ''' </summary>
    <Fact>
    Public Sub SortirBuidaElsPuntsQueHanQuedatSenseObrirElsTendons()
        AppDomain.CurrentDomain.SetData("DataDirectory", IO.Path.GetDirectoryName(GetType(TramsTests).Assembly.Location))
        Dim Punts As New DataSet3
        Punts.Punts.AddPuntsRow(1, 1, 0, 0.3, 0, 0, 0, 0)
        Punts.Punts.AddPuntsRow(2, 1, 5, 0.55, 50, 5, 0, 0)
        Dim Adaptador As Mono.Data.Sqlite.SqliteDataAdapter = New FrmTendons().OleDbDataAdapter1
        Adaptador.Update(Punts)
        Arrencar(Sortir:=True)
        Punts.Clear()
        Adaptador.Fill(Punts)
        Assert.Equal(0, Punts.Punts.Count)
    End Sub

    ''' <summary>
    ''' A span's Material combo still in edit when the materials dialog closes: its lists are
    ''' rebuilt with the edit ended, and the program goes on.
    ''' </summary>
    <Fact>
    Public Sub UnaCombaEnEdicioNoTombaElTancamentDeMaterials()
        Arrencar()
        Try
            AfegirDosTrams()
            Frm.DataGridView3.CurrentCell = Frm.DataGridView3(Frm.MaterialDataGridViewComboBoxColumn.Index, 0)
            Frm.DataGridView3.BeginEdit(True)
            Assert.True(Frm.DataGridView3.IsCurrentCellInEditMode)
            Vistos.Remove("FrmMaterial")
            Dim Rellotge As New Timer With {.Interval = 50}
            AddHandler Rellotge.Tick, AddressOf ContestarDialegs
            Rellotge.Start()
            Frm.DefinirMaterialsToolStripMenuItem.PerformClick()
            Rellotge.Stop()
            Assert.False(Frm.DataGridView3.IsCurrentCellInEditMode)
            Assert.Equal("HA-25", Frm.DataSet11.Trams(0).Material)
        Finally
            Frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LesOpcionsDeProgramaMantenenIgualsLesDuesDivisions()
        Dim Opcions As New FrmDadesPrograma
        Opcions.Show()
        Opcions.TextBox1.Text = "30"
        Opcions.TextBox5.Text = "0.07"
        Opcions.Button1.PerformClick()
        Assert.Equal(30.0, m_PartsADividirElsTrams)
        Assert.Equal(30L, m_NumeroPuntsDiscretitzacio)
        Assert.Equal(0.07, RecobrimentInferior)
        m_PartsADividirElsTrams = 20
        m_NumeroPuntsDiscretitzacio = 20
        RecobrimentInferior = 0.05
    End Sub
End Class
