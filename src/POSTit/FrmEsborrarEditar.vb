''' <summary>
''' Deletes or edits tendon point m_Punt (0-based). FrmTendons sets the title, Label1, Button1,
''' TextBox7 (the point's number, from 1) and, to edit, m_EstemEditant and ReadOnly = False on the
''' value boxes; while the dialog closes it reads m_TotAcceptat and the boxes. Nobody fills the
''' value boxes, so Load shows the point as the grid does: inflexion distance in %, slope negated.
''' </summary>
Public Class FrmEsborrarEditar

    Public m_Punt As Integer
    Public m_EstemEditant As Boolean = False
    Public m_TotAcceptat As Boolean = False

    Private Sub FrmEsborrarEditar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(m_Punt)
            TextBox2.Text = CStr(.Tram.Denominacio)
            TextBox3.Text = Trim(Str(.CoordenadaX))
            TextBox1.Text = Trim(Str(.CoordenadaX / .Tram.Longitud * 100))
            TextBox4.Text = Trim(Str(.CoordenadaZ))
            TextBox5.Text = Trim(Str(.DistanciaPuntInflexio * 100))
            TextBox6.Text = Trim(Str(-.Pendent))
        End With
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        m_TotAcceptat = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' As in FrmAfegirPunt: TextBox1 (%) and TextBox3 (m) follow each other while one is typed in.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Focused Then TextBox3.Text = Trim(Str(Val(TextBox1.Text) * LongitudDelTram() / 100))
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        If TextBox3.Focused Then TextBox1.Text = Trim(Str(Val(TextBox3.Text) / LongitudDelTram() * 100))
    End Sub

    Private Function LongitudDelTram() As Double
        Return Trams.EntrarDinsDelComponentDeLaColeccio(CInt(Val(TextBox2.Text)) - 1).Longitud
    End Function
End Class
