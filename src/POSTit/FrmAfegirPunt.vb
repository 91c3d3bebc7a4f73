''' <summary>
''' New tendon point. FrmTendons fills TextBox2 (span number, from 1), TextBox3 (position in the span
''' [m]), TextBox1 (the same position in % of the span) and TextBox4 (suggested depth [m]) before
''' ShowDialog, and while the dialog closes reads m_EsTotAcceptat, TextBox2 to TextBox4, TextBox5
''' (inflexion distance in %) and TextBox6 (slope as shown in the grid).
''' </summary>
Public Class FrmAfegirPunt

    Public m_EsTotAcceptat As Boolean = False

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        m_EsTotAcceptat = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' TextBox1 and TextBox3 show the same position; the one being typed in updates the other, since
    ''' only TextBox3 is read on closing.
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
