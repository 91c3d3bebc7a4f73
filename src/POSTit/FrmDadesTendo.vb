''' <summary>
''' Post-tensioning data (Eines ▸ Dades de Postessat). Shows the module's settings and writes them
''' back on Acceptar, where FrmTendons reads m_DadesTesatTotAcceptat. The modulus and the relaxation
''' come from the active steel chosen among ClasseAcerActiu: ρ80 (Delta80) is given in %, the
''' relaxation coefficient is a fraction. The jacking force is the one the tendon takes from either
''' side.
''' </summary>
Public Class FrmDadesTendo

    ''' <summary>
    ''' Stays False when the window is closed by Cancel≫ or the close box. Only an Acceptar that
    ''' passes the steel check sets it True.
    ''' </summary>
    Public m_DadesTesatTotAcceptat As Boolean = False

    Private Sub FrmDadesTendo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        TextBox1.Text = Trim(Str(m_CoeficientDeFriccioEnCorba))
        TextBox2.Text = Trim(Str(m_CoeficientDeFriccioParasitEnRecta))
        TextBox3.Text = Trim(Str(m_ForçaPosttesatInicialCostatEsquerra))
        TextBox4.Text = Trim(Str(m_PenetracioDeCuñaSegonsFabricant))
        TextBox5.Text = Trim(Str(m_SeccioArmaduraActiva))
        TextBox6.Text = Trim(Str(m_HumitatRelativa))
        TextBox7.Text = Trim(Str(m_TanPerUTensioFormigoCDGArmaduresActives))
        TextBox8.Text = Trim(Str(m_EdatDePostEnCarrega))
        TextBox9.Text = Trim(Str(m_EdatComençamentRetraccio))
        TextBox10.Text = Trim(Str(m_EdatAEstudiar))
        TextBox11.Text = Trim(Str(m_CoeficientEnvelliment))
        RadioButton1.Checked = m_TesatCostatEsquerra
        RadioButton2.Checked = m_TesatCostatDret

        ' The list is rebuilt from ClasseAcerActiu in collection order, so an item's index is the
        ' same as the steel's index in the collection. m_AcerConcret is stored and read back on
        ' that basis.
        For i = 0 To CInt(ClasseAcerActiu.ComptarNumeroDeMaterials) - 1
            ComboBox1.Items.Add(ClasseAcerActiu.EntrarDinsDelComponentDeLaColeccio(i).NomAcerActiu)
        Next
        ' If the stored index is past the end, for example 3 when only two steels exist, nothing
        ' is preselected and Acceptar will refuse until a steel is picked.
        If m_AcerConcret < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = m_AcerConcret
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This check runs before anything is written, so a refused Acceptar leaves every setting
        ' as it was.
        If ComboBox1.SelectedIndex < 0 Then
            MsgBox("Cal triar l'acer actiu (es defineix a Materials).", MsgBoxStyle.Exclamation, "WinPOST")
            Exit Sub
        End If

        ' Val stops at the first character it cannot read, so "0,19" gives 0 and an empty box
        ' gives 0.
        m_CoeficientDeFriccioEnCorba = Val(TextBox1.Text)
        m_CoeficientDeFriccioParasitEnRecta = Val(TextBox2.Text)
        m_ForçaPosttesatInicialCostatEsquerra = Val(TextBox3.Text)
        ' There is only one force box, so the right-side force is copied from the left. Both sides
        ' therefore hold the same value whichever radio button is checked.
        m_ForçaPosttesatInicialCostatDret = m_ForçaPosttesatInicialCostatEsquerra
        m_PenetracioDeCuñaSegonsFabricant = Val(TextBox4.Text)
        m_SeccioArmaduraActiva = Val(TextBox5.Text)
        m_HumitatRelativa = Val(TextBox6.Text)
        m_TanPerUTensioFormigoCDGArmaduresActives = Val(TextBox7.Text)
        m_EdatDePostEnCarrega = Val(TextBox8.Text)
        m_EdatComençamentRetraccio = Val(TextBox9.Text)
        m_EdatAEstudiar = Val(TextBox10.Text)
        m_CoeficientEnvelliment = Val(TextBox11.Text)
        m_TesatCostatEsquerra = RadioButton1.Checked
        m_TesatCostatDret = RadioButton2.Checked

        m_AcerConcret = ComboBox1.SelectedIndex
        m_ModulElasticitatDeLaArmaduraActiva = ClasseAcerActiu.EntrarDinsDelComponentDeLaColeccio(m_AcerConcret).ModulDeformacio
        ' Delta80 is stored in %, so dividing by 100 turns 2.5 into a coefficient of 0.025.
        m_CoeficientRelaxacioAcer = ClasseAcerActiu.EntrarDinsDelComponentDeLaColeccio(m_AcerConcret).Delta80 / 100

        m_DadesTesatTotAcceptat = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
