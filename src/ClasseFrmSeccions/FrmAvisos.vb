''' <summary>
''' Els formularis d'avís que obren les seccions. Cadascun mostra un missatge i només es tanca amb
''' els seus botons. En tancar-se també es destrueix, de manera que els handlers FormClosing,
''' FormClosed i Disposed dels qui l'obren s'executen tant amb Show com amb ShowDialog (Mono no
''' llança Disposed quan es tanca un diàleg modal).
''' </summary>
Public Class FormulariAvis
    Inherits Form

    Public Sub New(ByVal Missatge As String, ByVal ParamArray Botons() As String)
        Dim Etiqueta As New Label
        Dim k As Integer
        If Botons.Length = 0 Then Botons = New String() {"Acceptar"}
        Etiqueta.SetBounds(12, 12, 356, 80)
        Etiqueta.Text = Missatge
        Controls.Add(Etiqueta)
        For k = 0 To Botons.Length - 1
            Dim Boto As New Button
            Boto.SetBounds(300 - 85 * (Botons.Length - 1 - k), 100, 75, 25)
            Boto.Text = Botons(k)
            Boto.Tag = k
            AddHandler Boto.Click, AddressOf Boto_Click
            Controls.Add(Boto)
            If k = 0 Then AcceptButton = Boto
        Next k
        ClientSize = New Size(380, 135)
        FormBorderStyle = FormBorderStyle.FixedDialog
        ControlBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "Avís"
    End Sub

    'Cada avís desa aquí la resposta que llegeixen els qui l'obren (botó 0 = el primer)
    Protected Overridable Sub Respondre(ByVal Boto As Integer)
    End Sub

    Private Sub Boto_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Respondre(CInt(CType(sender, Button).Tag))
        Me.Close()
        If Not Me.IsDisposed Then Me.Dispose()
    End Sub
End Class

'Secció rectangular (FrmSecQuadrada)
Public Class FrmAvis
    Inherits FormulariAvis
    Public m_Acceptat As Boolean = False
    Public Sub New()
        MyBase.New("L'amplada i l'alçada de la secció han de ser com a mínim de 10 cm.")
    End Sub
    Protected Overrides Sub Respondre(ByVal Boto As Integer)
        m_Acceptat = True
    End Sub
End Class

'Secció en Té (FrmSecTe)
Public Class FrmAvis2
    Inherits FormulariAvis
    Public Dada1, Dada2, Dada3, Dada4 As Double
    Public Sub New()
        MyBase.New("Secció en Té: l'amplada i l'alçada han de ser com a mínim de 10 cm, i els espessors de l'ala i de l'ànima de 2 cm. L'ànima no pot ser més ampla que l'ala, ni l'ala més gruixuda que l'alçada.")
    End Sub
End Class

'Secció en Té amb cartela (FrmSecTeCartela)
Public Class FrmAvis3
    Inherits FormulariAvis
    Public Dada1, Dada2, Dada3, Dada4, Dada5, Dada6 As Double
    Public Sub New()
        MyBase.New("Secció en Doble Té: l'amplada i l'alçada han de ser com a mínim de 10 cm, i els espessors de les ales, l'ànima i el vol de l'ala inferior de 2 cm. L'alçada ha de cobrir els espessors de les dues ales, i l'amplada l'ànima més els dos vols.")
    End Sub
End Class

'Secció en I (FrmSecI)
Public Class FrmAvis4
    Inherits FormulariAvis
    Public Dada1, Dada2, Dada3, Dada4, Dada5, Dada6, Dada7, Dada9 As Double
    Public Sub New()
        MyBase.New("Secció en I: les amplades superior i inferior i l'alçada han de ser com a mínim de 10 cm, i els espessors de 2 cm. L'ànima no pot ser més ampla que cap de les ales, i l'alçada ha de superar la suma dels espessors de les ales.")
    End Sub
End Class

'Secció circular (FrmSecCircular)
Public Class FrmAvis5
    Inherits FormulariAvis
    Public Dada1 As Double
    Public Sub New()
        MyBase.New("El diàmetre de la secció ha de ser com a mínim de 5 cm.")
    End Sub
End Class

'Secció genèrica (FrmSecGenerica)
Public Class FrmAvis6
    Inherits FormulariAvis
    Public Dada1, Dada2, Dada3, Dada4, Dada5 As Double
    Public Sub New()
        MyBase.New("Els valors d'una secció genèrica no poden ser negatius.")
    End Sub
End Class

Public Class FrmAvisNom
    Inherits FormulariAvis
    Public Sub New()
        MyBase.New("Cal donar un nom a la secció.")
    End Sub
End Class

Public Class FrmAvisDades
    Inherits FormulariAvis
    Public Sub New()
        MyBase.New("Falten dades: algun valor és zero, és buit o no és un nombre.")
    End Sub
End Class

Public Class FrmAvisEditar
    Inherits FormulariAvis
    Public Sub New()
        MyBase.New("Ja hi ha una secció amb aquest nom. Doneu-ne un altre a la nova secció, o feu servir Editar per canviar l'existent.")
    End Sub
End Class

Public Class FrmAvisEsborrar
    Inherits FormulariAvis
    'Número del node seleccionat (el posa FrmSeccions)
    Public i As Integer
    Public m_AcceptatEsborrar As Boolean = False
    Public Sub New()
        MyBase.New("Voleu esborrar la secció seleccionada?", "Sí", "No")
    End Sub
    Protected Overrides Sub Respondre(ByVal Boto As Integer)
        m_AcceptatEsborrar = (Boto = 0)
    End Sub
End Class
