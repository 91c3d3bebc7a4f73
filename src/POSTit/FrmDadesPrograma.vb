''' <summary>
''' Program options (Eines ▸ Opcions de Programa): shows the module's settings and writes them back
''' on Acceptar. The division count of the spans goes to both m_PartsADividirElsTrams (clicks on the
''' tendon drawing) and m_NumeroPuntsDiscretitzacio (discretisation of the spans), which must stay
''' equal. Values are written with Str and read with Val, so the decimal point is always a dot.
''' </summary>
Public Class FrmDadesPrograma

    Private Sub FrmDadesPrograma_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = Trim(Str(m_PartsADividirElsTrams))
        TextBox2.Text = Trim(Str(m_NombreDePuntsEnQueEsDiscretitzaElTendoPerDibuixar))
        TextBox3.Text = Trim(Str(m_NumeroDePartsADividirPerFerSimpson))
        TextBox4.Text = Trim(Str(m_PrecisioIntegral))
        TextBox5.Text = Trim(Str(RecobrimentInferior))
        TextBox6.Text = Trim(Str(RecobrimentSuperior))
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Parts As Long

        Parts = CLng(Val(TextBox1.Text))
        m_PartsADividirElsTrams = Parts
        m_NumeroPuntsDiscretitzacio = Parts
        m_NombreDePuntsEnQueEsDiscretitzaElTendoPerDibuixar = CLng(Val(TextBox2.Text))
        m_NumeroDePartsADividirPerFerSimpson = Val(TextBox3.Text)
        m_PrecisioIntegral = Val(TextBox4.Text)
        RecobrimentInferior = Val(TextBox5.Text)
        RecobrimentSuperior = Val(TextBox6.Text)
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
