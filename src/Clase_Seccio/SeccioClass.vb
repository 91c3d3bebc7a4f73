''' <summary>
''' Builds and holds a list of beam cross-sections and computes their geometric properties.
''' CColSeccio wraps a collection of CSeccio. Each AfegirSeccio method creates one CSeccio, writes a
''' shape code into K1 and the dimensions into K2 onward in a fixed slot layout, then appends it.
''' CSeccio's CentreDeGravetatZ, InerciaY, InerciaZ, Area and Perimetre each switch on K1 and read
''' those same slots, so the slot layout used when adding must match the formulas. The
''' DefinirSeccioCom methods write identical layouts onto an existing instance, and InerciaY calls
''' CentreDeGravetatZ repeatedly to place each part.
''' </summary>
Public Class CColSeccio
    ''' <summary>
    ''' Backing list in insertion order; positions start at 0 and are the indexes used by
    ''' EsborrarSeccio and the default property.
    ''' </summary>
    Private m_col As New Collections.ObjectModel.Collection(Of CSeccio)
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Shape code 1, a rectangle: K2 holds the width and K3 the height. K4 to K8 are filled with
    ''' -1, and no formula for code 1 reads them.
    ''' </summary>
    Public Sub AfegirSeccioQuadrada(ByVal DenominacioSeccio As String, ByVal Base As Double, ByVal Alçada As Double)
        Dim newsec As New CSeccio
        With newsec
            .Denominacio = DenominacioSeccio
            .K1 = 1
            .K2 = Base
            .K3 = Alçada
            .K4 = -1
            .K5 = -1
            .K6 = -1
            .K7 = -1
            .K8 = -1
        End With
        m_col.Add(newsec)
    End Sub

    ''' <summary>
    ''' Shape code 2, a T: K2 is the flange width, K3 the total height, K4 the web thickness and K5
    ''' the flange thickness. The argument order differs from the slot order: EspessorAla comes
    ''' before EspessorAnima but lands in K5, after the web in K4.
    ''' </summary>
    Public Sub AfegirSeccioEnTe(ByVal DenominacioSeccio As String, ByVal Amplada As Double, ByVal Alçada As Double, _
          ByVal EspessorAla As Double, ByVal EspessorAnima As Double)
        Dim newsec As New CSeccio
        With newsec
            .Denominacio = DenominacioSeccio
            .K1 = 2
            .K2 = Amplada
            .K3 = Alçada
            .K4 = EspessorAnima
            .K5 = EspessorAla
            .K6 = -1
            .K7 = -1
            .K8 = -1
        End With
        m_col.Add(newsec)
    End Sub

    ''' <summary>
    ''' Shape code 3, a T with a haunch band under the flange. The formulas treat that band as width
    ''' K4 + 2*K6 and depth K7, with the plain web filling the rest of the height K3. VolVertical is
    ''' passed before EspessorAnima but goes to K7, so the argument order and slot order differ here
    ''' too.
    ''' </summary>
    Public Sub AfegirSeccioEnTeAmbCartela(ByVal DenominacioSeccio As String, ByVal Amplada As Double, ByVal Alçada As Double, _
      ByVal EspessorAla As Double, ByVal VolVertical As Double, ByVal EspessorAnima As Double, ByVal VolHoritzontal As Double)
        Dim newsec As New CSeccio
        With newsec
            .Denominacio = DenominacioSeccio
            .K1 = 3
            .K2 = Amplada
            .K3 = Alçada
            .K4 = EspessorAnima
            .K5 = EspessorAla
            .K6 = VolHoritzontal
            .K7 = VolVertical
            .K8 = -1
        End With
        m_col.Add(newsec)
    End Sub
    ''' <summary>
    ''' Shape code 4, an I: a top flange K2 wide and K5 thick, a web K4 thick, and a bottom flange
    ''' K8 thick whose width the formulas take as K4 + 2*K7. K6 is read only by Perimetre, and none
    ''' of CSeccio's formulas read K9.
    ''' </summary>
    Public Sub AfegirSeccioEnI(ByVal DenominacioSeccio As String, ByVal Amplada As Double, ByVal Alçada As Double, _
      ByVal VolAlaSuperior As Double, ByVal VolAlaInferior As Double, ByVal EspessorAlaSuperior As Double, ByVal EspessorAlaInferior As Double, _
      ByVal EspessorAnima As Double, ByVal AmpladaInferior As Double)
        Dim newsec As New CSeccio
        With newsec
            .Denominacio = DenominacioSeccio
            .K1 = 4
            .K2 = Amplada
            .K3 = Alçada
            .K4 = EspessorAnima
            .K5 = EspessorAlaSuperior
            .K6 = VolAlaSuperior
            .K7 = VolAlaInferior
            .K8 = EspessorAlaInferior
            .K9 = AmpladaInferior
        End With
        m_col.Add(newsec)
    End Sub
    ''' <summary>
    ''' Shape code 5, a solid circle whose diameter is stored in K2.
    ''' </summary>
    Public Sub AfegirSeccioCircular(ByVal DenominacioSeccio As String, ByVal Diametre As Double)
        Dim newsec As New CSeccio
        With newsec
            .Denominacio = DenominacioSeccio
            .K1 = 5
            .K2 = Diametre
            .K3 = -1
            .K4 = -1
            .K5 = -1
            .K6 = -1
            .K7 = -1
            .K8 = -1
        End With
        m_col.Add(newsec)
    End Sub
    ''' <summary>
    ''' Shape code 6: the properties are supplied precomputed and are returned unchanged. K2 is the
    ''' centroid depth, K3 the Y inertia, K4 the Z inertia, K5 the area and K6 the perimeter.
    ''' </summary>
    Public Sub AfegirSeccioGenerica(ByVal DenominacioSeccio As String, ByVal CentreDeGravetat As Double, ByVal InerciaY As Double, ByVal InerciaZ As Double, _
        ByVal Area As Double, ByVal Perimetre As Double)
        Dim newsec As New CSeccio
        With newsec
            .Denominacio = DenominacioSeccio
            .K1 = 6
            .K2 = CentreDeGravetat
            .K3 = InerciaY
            .K4 = InerciaZ
            .K5 = Area
            .K6 = Perimetre
            .K7 = -1
            .K8 = -1
        End With
        m_col.Add(newsec)
    End Sub


    ''' <summary>
    ''' Removes by zero-based position, and the Long argument is narrowed to an Integer for
    ''' RemoveAt. Every later item moves down one index, so indexes kept by callers go stale. A
    ''' position outside 0 to Count-1 makes the collection throw ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub EsborrarSeccio(ByVal NumeroSeccioAEsborrar As Long)
        m_col.RemoveAt(NumeroSeccioAEsborrar)
    End Sub

    Public Function ComptarNumeroDeSeccions() As Long
        Return m_col.Count
    End Function

    ''' <summary>
    ''' Default property, so callers can write col(i) with a zero-based i. The setter replaces the
    ''' item in place and does not inspect its K1.
    ''' </summary>
    Default Public Property EntrarDinsDelComponentDeLaColeccio(ByVal i As Integer) As CSeccio
        Get
            Return m_col(i)
        End Get
        Set(ByVal value As CSeccio)
            m_col(i) = value
        End Set
    End Property
End Class


''' <summary>
''' One cross-section, described by a shape code in K1 and numeric slots K2 to K9 whose meaning
''' depends on that code. Every property function branches on K1.
''' </summary>
Public Class CSeccio
    ''' <summary>
    ''' The shape code, 1 to 6, chosen by whichever Afegir or Definir method filled this instance.
    ''' The remaining fields are dimensions or precomputed values.
    ''' </summary>
    Private m_K1 As Long
    Private m_K2 As Double
    Private m_K3 As Double
    Private m_K4 As Double
    Private m_K5 As Double
    Private m_K6 As Double
    Private m_K7 As Double
    Private m_K8 As Double
    Private m_K9 As Double
    Private m_Denominacio As String

    Public Property K1() As Long
        Get
            Return m_K1
        End Get
        Set(ByVal Value As Long)
            m_K1 = Value
        End Set
    End Property
    Public Property K2() As Double
        Get
            Return m_K2
        End Get
        Set(ByVal Value As Double)
            m_K2 = Value
        End Set
    End Property
    Public Property K3() As Double
        Get
            Return m_K3
        End Get
        Set(ByVal Value As Double)
            m_K3 = Value
        End Set
    End Property
    Public Property K4() As Double
        Get
            Return m_K4
        End Get
        Set(ByVal Value As Double)
            m_K4 = Value
        End Set
    End Property
    Public Property K5() As Double
        Get
            Return m_K5
        End Get
        Set(ByVal Value As Double)
            m_K5 = Value
        End Set
    End Property
    Public Property K6() As Double
        Get
            Return m_K6
        End Get
        Set(ByVal Value As Double)
            m_K6 = Value
        End Set
    End Property
    Public Property K7() As Double
        Get
            Return m_K7
        End Get
        Set(ByVal Value As Double)
            m_K7 = Value
        End Set
    End Property
    Public Property K8() As Double
        Get
            Return m_K8
        End Get
        Set(ByVal Value As Double)
            m_K8 = Value
        End Set
    End Property


    Public Property K9() As Double
        Get
            Return m_K9
        End Get
        Set(ByVal Value As Double)
            m_K9 = Value
        End Set
    End Property

    Public Property Denominacio() As String
        Get
            Return m_Denominacio
        End Get
        Set(ByVal Value As String)
            m_Denominacio = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the centroid depth measured downward from the top face, where the top flange starts
    ''' at z = 0. For built-up shapes it is the area-weighted mean of each rectangle's own centroid
    ''' depth.
    ''' </summary>
    Public Function CentreDeGravetatZ() As Double
        Select Case Me.K1
            Case Is = 1
                Dim Alçada, CentreDeGrav As Double
                Alçada = m_K3
                CentreDeGrav = Alçada / 2
                Return CentreDeGrav
            Case Is = 2
                Dim Numerador, Denominador, CentreDeGrav As Double
                ' The flange centroid sits at K5/2, and the web spans K5 to K3, so its centroid is
                ' at K5 + (K3-K5)/2. For example, K2=100, K5=10, K3=60 and K4=10 give 22500/1500 =
                ' 15.
                Numerador = m_K2 * m_K5 * (m_K5 / 2) + (m_K3 - m_K5) * m_K4 * (m_K5 + (m_K3 - m_K5) / 2)
                Denominador = m_K2 * m_K5 + (m_K3 - m_K5) * m_K4
                ' This is Double division, so a zero-area shape yields NaN or Infinity rather than
                ' an exception.
                CentreDeGrav = Numerador / Denominador
                Return CentreDeGrav
            Case Is = 3
                Dim Numerador, Denominador, CentreDeGrav As Double
                ' There are three bands. The flange is at K5/2. The haunch band is 2*K6+K4 wide
                ' and K7 deep, starting at K5. The web occupies the remaining height K3-(K5+K7),
                ' and its centroid is K3 minus half that height.
                Numerador = m_K2 * m_K5 * (m_K5 / 2) + (2 * m_K6 + m_K4) * m_K7 * (m_K5 + (m_K7 / 2)) + m_K4 * (m_K3 - (m_K5 + m_K7)) * (m_K3 - ((m_K3 - (m_K5 + m_K7)) / 2))
                Denominador = m_K2 * m_K5 + (2 * m_K6 + m_K4) * m_K7 + m_K4 * (m_K3 - (m_K5 + m_K7))
                CentreDeGrav = Numerador / Denominador
                Return CentreDeGrav
            Case Is = 4
                Dim Numerador, Denominador, CentreDeGrav As Double
                ' The web between the flanges is K3-K5-K8 tall. The bottom flange is K4+2*K7 wide,
                ' and its centroid is at K3 - K8/2.
                Numerador = m_K2 * m_K5 * (m_K5 / 2) + m_K4 * (m_K3 - m_K5 - m_K8) * (m_K5 + (m_K3 - m_K5 - m_K8) / 2) + _
                            (m_K4 + 2 * m_K7) * m_K8 * (m_K3 - (m_K8 / 2))
                Denominador = m_K2 * m_K5 + m_K4 * (m_K3 - m_K5 - m_K8) + (m_K4 + 2 * m_K7) * m_K8
                CentreDeGrav = Numerador / Denominador
                Return CentreDeGrav
            Case Is = 5
                Dim CentreDeGrav As Double
                CentreDeGrav = m_K2 / 2
                Return CentreDeGrav
            Case Is = 6
                Dim CentreDeGrav As Double
                CentreDeGrav = m_K2
                Return CentreDeGrav
            Case Else
                ' Reached when K1 is outside 1 to 6. After printing, the function ends without a
                ' Return, so it yields the Double default of 0.
                Debug.Print("Ei, un problema a la funció Centre de gravetat Z")
        End Select
    End Function
    ''' <summary>
    ''' Returns the second moment about the horizontal axis through the centroid. For built-up
    ''' shapes it sums each rectangle's b*h^3/12 plus its area times the squared distance from its
    ''' centroid to CentreDeGravetatZ.
    ''' </summary>
    Public Function InerciaY() As Double
        Select Case Me.K1
            Case Is = 1
                'Código para una sección cuadrada
                Dim Inercia As Double
                ' Uses b*h^3/12 with K2 as b and K3 as h, so a 100 by 60 section gives 1,800,000.
                Inercia = (1 / 12) * m_K2 * m_K3 ^ 3
                Return Inercia
            ' The branches are chosen by where the centroid falls: within the top half of the
            ' flange, down to the web's mid-height, or below it. Because every offset is squared,
            ' the branches produce the same sum. Example: K2=100, K5=10, K3=60 and K4=10 put the
            ' centroid at 15, which takes the second branch. The flange gives 8333.33 + 1000*10^2,
            ' the web gives 104166.67 + 500*20^2, and the total is 412500.
            Case Is = 2
                'Código para una sección en T
                Dim Ala, Anima, Inercia As Double
                'Pueden suceder tres cosas, que el centro de gravedad de la sección esté debajo del ala, o que esté debajo del alma, o que pase por el alma.

                'Primera opción
                If Me.CentreDeGravetatZ >= 0 And Me.CentreDeGravetatZ <= (m_K5 / 2) Then
                    'p=0                  
                    Ala = (1 / 12) * m_K2 * m_K5 ^ 3 + m_K2 * m_K5 * (((m_K5 / 2) - Me.CentreDeGravetatZ) ^ 2)
                    ' Me.CentreDeGravetatZ is recomputed on every reference. It returns the same
                    ' value each time because nothing in this method writes the slots.
                    Anima = (1 / 12) * m_K4 * (m_K3 - m_K5) ^ 3 + m_K4 * (m_K3 - m_K5) * ((m_K3 - Me.CentreDeGravetatZ - ((m_K3 - m_K5) / 2)) ^ 2)
                    Inercia = Ala + Anima
                    'Segunda opción
                ElseIf (Me.CentreDeGravetatZ > (m_K5 / 2)) And (Me.CentreDeGravetatZ <= (m_K5 + ((m_K3 - m_K5) / 2))) Then
                    'p>0, el cdg está acimita del CDG del ala
                    Ala = ((1 / 12) * m_K2 * m_K5 ^ 3 + m_K2 * m_K5 * ((Me.CentreDeGravetatZ - (m_K5 / 2)) ^ 2))
                    Anima = (1 / 12) * m_K4 * (m_K3 - m_K5) ^ 3 + m_K4 * (m_K3 - m_K5) * (((m_K3 - Me.CentreDeGravetatZ) - (m_K3 - m_K5) / 2) ^ 2)
                    Inercia = Ala + Anima
                    'Tercera opción
                ElseIf Me.CentreDeGravetatZ > m_K5 + (m_K3 - m_K5) / 2 Then
                    'p<0, el cdg está por debajo del CDG del ala
                    Ala = ((1 / 12) * m_K2 * m_K5 ^ 3 + m_K2 * m_K5 * ((Me.CentreDeGravetatZ - (m_K5 / 2)) ^ 2))
                    Anima = 1 / 12 * m_K4 * (m_K3 - m_K5) ^ 3 + m_K4 * (m_K3 - m_K5) * ((Me.CentreDeGravetatZ - (m_K3 - m_K5) / 2 - m_K5) ^ 2)
                    Inercia = Ala + Anima
                Else
                    ' Reached only for a negative or NaN centroid. Inercia was never assigned, so
                    ' 0 is returned.
                    Debug.Print("Ei, un problema a la funció inèrcia Y")
                End If
                Return Inercia
            ' Uses four centroid ranges: flange, upper and lower halves of the haunch band, and
            ' web. The parallel-axis sum is the same in each, and only the sign written inside
            ' each squared offset changes.
            Case Is = 3
                'Código para una sección en T con cartela
                Dim Ala, AnimaCartela, VolAxial, Inercia As Double
                'De nuevo, hay tres posibilidades
                If Me.CentreDeGravetatZ >= 0 And Me.CentreDeGravetatZ <= (m_K5 / 2) Then
                    Ala = ((1 / 12) * m_K2 * m_K5 ^ 3 + m_K2 * m_K5 * ((m_K5 / 2 - Me.CentreDeGravetatZ) ^ 2))
                    AnimaCartela = (1 / 12) * (m_K4 + 2 * m_K6) * m_K7 ^ 3 + (m_K4 + 2 * m_K6) * m_K7 * ((m_K5 + (m_K7 / 2)) - Me.CentreDeGravetatZ) ^ 2
                    VolAxial = (1 / 12) * m_K4 * (m_K3 - (m_K5 + m_K7)) ^ 3 + m_K4 * (m_K3 - (m_K5 + m_K7)) * ((((m_K5 + m_K7) + (m_K3 - (m_K5 + m_K7)) / 2) - Me.CentreDeGravetatZ)) ^ 2
                    Inercia = Ala + AnimaCartela + VolAxial
                ElseIf Me.CentreDeGravetatZ > (m_K5 / 2) And Me.CentreDeGravetatZ <= (m_K5 + (m_K7 / 2)) Then
                    Ala = ((1 / 12) * m_K2 * m_K5 ^ 3 + m_K2 * m_K5 * ((Me.CentreDeGravetatZ - (m_K5 / 2)) ^ 2))
                    AnimaCartela = (1 / 12) * (m_K4 + 2 * m_K6) * m_K7 ^ 3 + (m_K4 + 2 * m_K6) * m_K7 * ((m_K5 + (m_K7 / 2)) - Me.CentreDeGravetatZ) ^ 2
                    VolAxial = (1 / 12) * m_K4 * (m_K3 - m_K5 - m_K7) ^ 3 + m_K4 * (m_K3 - m_K5 - m_K7) * (((m_K5 + m_K7) + (m_K3 - m_K5 - m_K7) / 2) - Me.CentreDeGravetatZ) ^ 2
                    Inercia = Ala + AnimaCartela + VolAxial
                ElseIf Me.CentreDeGravetatZ > (m_K5 + (m_K7 / 2)) And Me.CentreDeGravetatZ <= ((m_K5 + m_K7) + ((m_K3 - m_K5 - m_K7) / 2)) Then
                    Ala = ((1 / 12) * m_K2 * m_K5 ^ 3 + m_K2 * m_K5 * ((Me.CentreDeGravetatZ - (m_K5 / 2)) ^ 2))
                    AnimaCartela = (1 / 12) * (m_K4 + 2 * m_K6) * m_K7 ^ 3 + (m_K4 + 2 * m_K6) * m_K7 * ((Me.CentreDeGravetatZ - (m_K5 + (m_K7 / 2))) ^ 2)
                    VolAxial = (1 / 12) * m_K4 * (m_K3 - (m_K5 + m_K7)) ^ 3 + m_K4 * (m_K3 - (m_K5 + m_K7)) * (((m_K5 + m_K7) + (m_K3 - m_K5 - m_K7) / 2) - Me.CentreDeGravetatZ) ^ 2
                    Inercia = Ala + AnimaCartela + VolAxial
                ElseIf Me.CentreDeGravetatZ > m_K5 + m_K7 + ((m_K3 - m_K5 - m_K7) / 2) Then
                    Ala = ((1 / 12) * m_K2 * m_K5 ^ 3 + m_K2 * m_K5 * ((Me.CentreDeGravetatZ - (m_K5 / 2)) ^ 2))
                    AnimaCartela = (1 / 12) * (m_K4 + 2 * m_K6) * m_K7 ^ 3 + (m_K4 + 2 * m_K6) * m_K7 * ((Me.CentreDeGravetatZ - (m_K5 + (m_K7 / 2))) ^ 2)
                    VolAxial = (1 / 12) * m_K4 * (m_K3 - m_K5 - m_K7) ^ 3 + m_K4 * (m_K3 - m_K5 - m_K7) * ((Me.CentreDeGravetatZ - (m_K5 + m_K7 + ((m_K3 - m_K5 - m_K7) / 2))) ^ 2)
                    Inercia = Ala + AnimaCartela + VolAxial
                Else
                    ' Covers the same negative or NaN centroid case as in the T branch, and
                    ' likewise returns 0.
                    Debug.Print("Ei, un problema a la funció inèrcia Y")
                End If
                Return Inercia
            ' The ranges run from the top flange to the bottom flange. The last two are split at
            ' K3 + K8/2. Each branch sums the top flange, the web and the bottom flange, with
            ' their own b*h^3/12 terms plus squared offsets to the centroid.
            Case Is = 4
                'Código para secciones en I
                Dim AlaS, AlaI, VolAxial, Inercia As Double
                If Me.CentreDeGravetatZ >= 0 And Me.CentreDeGravetatZ <= (m_K5 / 2) Then
                    AlaS = (1 / 12) * m_K2 * m_K5 ^ 3 + m_K2 * m_K5 * ((m_K5 / 2) - Me.CentreDeGravetatZ) ^ 2
                    VolAxial = (1 / 12) * m_K4 * (m_K3 - m_K5 - m_K8) ^ 3 + m_K4 * (m_K3 - m_K5 - m_K8) * ((m_K5 + ((m_K3 - m_K5 - m_K8) / 2)) - Me.CentreDeGravetatZ) ^ 2
                    AlaI = (1 / 12) * (m_K4 + 2 * m_K7) * m_K8 ^ 3 + (m_K4 + 2 * m_K7) * m_K8 * ((m_K3 - (m_K8 / 2)) - Me.CentreDeGravetatZ) ^ 2
                    Inercia = AlaS + VolAxial + AlaI
                ElseIf (Me.CentreDeGravetatZ > m_K5 / 2) And Me.CentreDeGravetatZ <= (m_K5 + ((m_K3 - m_K5 - m_K8) / 2)) Then
                    AlaS = (1 / 12) * m_K2 * m_K5 ^ 3 + m_K2 * m_K5 * (Me.CentreDeGravetatZ - (m_K5 / 2)) ^ 2
                    VolAxial = (1 / 12) * m_K4 * (m_K3 - m_K5 - m_K8) ^ 3 + m_K4 * (m_K3 - m_K5 - m_K8) * (((m_K5 + ((m_K3 - m_K5 - m_K8) / 2)) - Me.CentreDeGravetatZ)) ^ 2
                    AlaI = (1 / 12) * (m_K4 + 2 * m_K7) * m_K8 ^ 3 + (m_K4 + 2 * m_K7) * m_K8 * ((m_K3 - (m_K8 / 2)) - Me.CentreDeGravetatZ) ^ 2
                    Inercia = AlaS + VolAxial + AlaI
                ElseIf (Me.CentreDeGravetatZ > m_K5 + ((m_K3 - m_K5 - m_K8) / 2)) And Me.CentreDeGravetatZ <= (m_K3 + m_K8 / 2) Then
                    AlaS = (1 / 12) * m_K2 * m_K5 ^ 3 + m_K2 * m_K5 * ((Me.CentreDeGravetatZ - (m_K5 / 2)) ^ 2)
                    VolAxial = (1 / 12) * m_K4 * (m_K3 - m_K5 - m_K8) ^ 3 + m_K4 * (m_K3 - (m_K5 + m_K8)) * (Me.CentreDeGravetatZ - (m_K5 + ((m_K3 - m_K5 - m_K8) / 2))) ^ 2
                    AlaI = (1 / 12) * (m_K4 + 2 * m_K7) * m_K8 ^ 3 + (m_K4 + 2 * m_K7) * m_K8 * ((m_K3 - (m_K8 / 2)) - Me.CentreDeGravetatZ) ^ 2
                    Inercia = AlaS + VolAxial + AlaI
                ElseIf Me.CentreDeGravetatZ > (m_K3 + m_K8 / 2) Then
                    AlaS = (1 / 12) * m_K2 * m_K5 ^ 3 + m_K2 * m_K5 * ((Me.CentreDeGravetatZ - (m_K5 / 2)) ^ 2)
                    VolAxial = (1 / 12) * m_K4 * (m_K3 - m_K5 - m_K8) ^ 3 + m_K4 * (m_K3 - m_K5 - m_K8) * (Me.CentreDeGravetatZ - (m_K5 + ((m_K3 - m_K5 - m_K8) / 2))) ^ 2
                    AlaI = (1 / 12) * (m_K4 + 2 * m_K7) * m_K8 ^ 3 + (m_K4 + 2 * m_K7) * m_K8 * ((Me.CentreDeGravetatZ - (m_K3 - m_K8 / 2)) ^ 2)
                    Inercia = AlaS + VolAxial + AlaI
                Else
                    Debug.Print("Ei, un problema a la funció inèrcia Y")
                End If
                Return Inercia
            Case Is = 5
                Dim Inercia As Double
                ' A solid circle gives pi*d^4/64, so d = 100 gives about 4,908,738.5.
                Inercia = ((Math.PI) * (m_K2 ^ 4)) / 64
                Return Inercia
            Case Is = 6
                Dim Inercia As Double
                ' For the generic shape, returns the stored Y inertia without computation.
                Inercia = m_K3
                Return Inercia
            Case Else
                Debug.Print("Ei, un problema a la funció inèrcia Y")
        End Select
    End Function
    ''' <summary>
    ''' Returns the second moment about the vertical axis. Each strip contributes depth*width^3/12
    ''' with no offset term, which treats all strips as centred on one vertical axis, so
    ''' CentreDeGravetatZ is not needed.
    ''' </summary>
    Public Function InerciaZ() As Double
        Select Case Me.K1
            Case Is = 1
                'Código para una sección cuadrada
                Dim Inercia As Double
                ' Width and height swap roles compared with InerciaY, so a 100 by 60 section gives
                ' 60*100^3/12 = 5,000,000.
                Inercia = (1 / 12) * m_K3 * m_K2 ^ 3
                Return Inercia
            Case Is = 2
                'Código para una sección en T
                Dim Ala, Anima, Inercia As Double
                Ala = (1 / 12) * m_K5 * m_K2 ^ 3
                ' For the T example (100 by 10 flange, 50 by 10 web), the flange gives 833,333.33
                ' and the web gives 4,166.67, for a total of 837,500.
                Anima = (1 / 12) * (m_K3 - m_K5) * m_K4 ^ 3
                Inercia = Ala + Anima
                Return Inercia
            Case Is = 3
                'Código para una sección en T con cartela
                Dim Ala, AnimaCartela, VolAxial, Inercia As Double
                Ala = (1 / 12) * m_K5 * (m_K2 ^ 3)
                ' The haunch band is K7 deep and K4 + 2*K6 wide, and the plain web below it is K4
                ' wide.
                AnimaCartela = (1 / 12) * m_K7 * ((m_K4 + (2 * m_K6)) ^ 3)
                VolAxial = (1 / 12) * (m_K3 - (m_K5 + m_K7)) * m_K4 ^ 3
                Inercia = Ala + AnimaCartela + VolAxial
                Return Inercia
            Case Is = 4
                'Código para secciones en I
                Dim Ala, VolAxial, Cartela, Inercia As Double
                Ala = (1 / 12) * m_K5 * m_K2 ^ 3
                VolAxial = (1 / 12) * (m_K3 - (m_K5 + m_K8)) * m_K4 ^ 3
                ' The bottom flange width is built from the web thickness plus 2*K7, not from K2.
                Cartela = (1 / 12) * m_K8 * (m_K4 + 2 * m_K7) ^ 3
                Inercia = Ala + VolAxial + Cartela
                Return Inercia
            Case Is = 5
                'Código para secciones circulares
                Dim Inercia As Double
                Inercia = Math.PI * (m_K2 ^ 4) / 64
                Return Inercia
            Case Is = 6
                'Caso para sección genérica
                Dim Inercia As Double
                ' For the generic shape, returns the stored Z inertia.
                Inercia = m_K4
                Return Inercia
            Case Else
                Debug.Print("Ei, un problema a la funció inèrcia Z")
        End Select
    End Function
    ''' <summary>
    ''' Area serves as the function's implicit return variable and is then returned explicitly. The
    ''' built-up cases use the same rectangles as the denominators in CentreDeGravetatZ, so the T
    ''' example gives 1000 + 500 = 1500.
    ''' </summary>
    Public Function Area() As Double
        Select Case Me.K1
            Case Is = 1
                'Código para una sección cuadrada
                Area = Me.K2 * Me.K3
                Return Area
            Case Is = 2
                'Código para una sección en T
                Area = Me.K2 * Me.K5 + (Me.K3 - Me.K5) * Me.K4
                Return Area
            Case Is = 3
                'Código para secciones en T con cartela
                Area = Me.K2 * Me.K5 + (2 * Me.K6 + Me.K4) * Me.K7 + (Me.K3 - Me.K5 - Me.K7) * Me.K4
                Return Area
            Case Is = 4
                'Código para secciones en I
                Area = Me.K2 * Me.K5 + (Me.K3 - Me.K5 - Me.K8) * Me.K4 + (Me.K4 + 2 * Me.K7) * Me.K8
                Return Area
            Case Is = 5
                'Código para secciones circulares
                Area = Math.PI * (Me.K2 ^ 2) / 4
                Return Area
            Case Is = 6
                'Caso para sección genérica
                Area = Me.K5
                Return Area
            Case Else
                ' An unknown K1 prints a message and then returns the Double default of 0.
                Debug.Print("Ei, hi ha un problema a la funció àrea")
        End Select
    End Function
    ''' <summary>
    ''' Returns the length of the outer boundary, built from the same slots as the other properties.
    ''' </summary>
    Public Function Perimetre() As Double
        Select Case Me.K1
            Case Is = 1
                'Código para una sección cuadrada
                Dim Per As Double
                ' A 100 by 60 rectangle gives 320.
                Per = 2 * m_K2 + 2 * m_K3
                Return Per
            Case Is = 2
                'Código para una sección en T
                Dim Per As Double
                ' The terms reduce to 2*K2 + 2*K3, because the web thickness cancels, so the 100
                ' wide, 60 high T also gives 320.
                Per = (Me.K2 + 2 * Me.K3) + (Me.K2 - Me.K4) + Me.K4
                Return Per
            Case Is = 3
                'Código para secciones en T con cartela
                Dim Per As Double
                ' The haunch widths K4 and 2*K6 cancel, leaving 2*K2 + 2*K3 again.
                Per = (Me.K2 + 2 * Me.K3) + Me.K4 + 2 * Me.K6 + (Me.K2 - Me.K4 - 2 * Me.K6)
                Return Per
            Case Is = 4
                'Código para secciones en I
                Dim Per As Double
                ' Sums K2 + 2*K3 + K4 + 4*K7 + 2*K6; K5, K8 and K9 do not enter.
                Per = (Me.K2 + 2 * Me.K3) + (2 * Me.K7 + Me.K4) + 2 * Me.K7 + 2 * Me.K6
                Return Per
            Case Is = 5
                'Código para secciones circulares
                Dim Per As Double
                ' Uses pi times the diameter, so d = 100 gives about 314.16.
                Per = 2 * Math.PI * (Me.K2 / 2)
                Return Per
            Case Is = 6
                'Caso para sección genérica
                Dim Per As Double
                ' For the generic shape, returns the stored perimeter.
                Per = Me.K6
                Return Per
            Case Else
                Debug.Print("Ei, hi ha un problema a la funció perímetre")
        End Select
    End Function

    ''' <summary>
    ''' Uses the same slot layout as AfegirSeccioQuadrada but overwrites this instance in place.
    ''' This lets an item already in CColSeccio be reshaped through its default property. m_K9 is
    ''' not written, so it keeps any earlier value.
    ''' </summary>
    Public Sub DefinirSeccioComQuadrada(ByVal DenominacioSeccio As String, ByVal Base As Double, ByVal Alçada As Double)
        m_Denominacio = DenominacioSeccio
        m_K1 = 1
        m_K2 = Base
        m_K3 = Alçada
        m_K4 = -1
        m_K5 = -1
        m_K6 = -1
        m_K7 = -1
        m_K8 = -1
    End Sub

    ''' <summary>
    ''' Has the same argument-to-slot mapping as AfegirSeccioEnTe, with the flange thickness in K5
    ''' and the web thickness in K4.
    ''' </summary>
    Public Sub DefinirSeccioComSeccioEnTe(ByVal DenominacioSeccio As String, ByVal Amplada As Double, ByVal Alçada As Double, _
            ByVal EspessorAla As Double, ByVal EspessorAnima As Double)
        m_Denominacio = DenominacioSeccio
        m_K1 = 2
        m_K2 = Amplada
        m_K3 = Alçada
        m_K4 = EspessorAnima
        m_K5 = EspessorAla
        m_K6 = -1
        m_K7 = -1
        m_K8 = -1
    End Sub

    ''' <summary>
    ''' Has the same mapping as AfegirSeccioEnTeAmbCartela: VolHoritzontal goes to K6 and
    ''' VolVertical to K7.
    ''' </summary>
    Public Sub DefinirSeccioComSeccioEnTeAmbCartela(ByVal DenominacioSeccio As String, ByVal Amplada As Double, ByVal Alçada As Double, _
      ByVal EspessorAla As Double, ByVal VolVertical As Double, ByVal EspessorAnima As Double, ByVal VolHoritzontal As Double)
        m_Denominacio = DenominacioSeccio
        m_K1 = 3
        m_K2 = Amplada
        m_K3 = Alçada
        m_K4 = EspessorAnima
        m_K5 = EspessorAla
        m_K6 = VolHoritzontal
        m_K7 = VolVertical
        m_K8 = -1
    End Sub
    ''' <summary>
    ''' The only Definir method that writes m_K9. Switching to another shape leaves that value in
    ''' place.
    ''' </summary>
    Public Sub DefinirSeccioComSeccioEnI(ByVal DenominacioSeccio As String, ByVal Amplada As Double, ByVal Alçada As Double, _
      ByVal VolAlaSuperior As Double, ByVal VolAlaInferior As Double, ByVal EspessorAlaSuperior As Double, ByVal EspessorAlaInferior As Double, _
      ByVal EspessorAnima As Double, ByVal AmpladaInferior As Double)
        m_Denominacio = DenominacioSeccio
        m_K1 = 4
        m_K2 = Amplada
        m_K3 = Alçada
        m_K4 = EspessorAnima
        m_K5 = EspessorAlaSuperior
        m_K6 = VolAlaSuperior
        m_K7 = VolAlaInferior
        m_K8 = EspessorAlaInferior
        m_K9 = AmpladaInferior
    End Sub
    ''' <summary>
    ''' A circle needs only the diameter, and the other slots are set to -1.
    ''' </summary>
    Public Sub DefinirSeccioComCircular(ByVal DenominacioSeccio As String, ByVal Diametre As Double)
        m_Denominacio = DenominacioSeccio
        m_K1 = 5
        m_K2 = Diametre
        m_K3 = -1
        m_K4 = -1
        m_K5 = -1
        m_K6 = -1
        m_K7 = -1
        m_K8 = -1
    End Sub
    ''' <summary>
    ''' The properties are stored exactly as given, and the getters for code 6 return them
    ''' unchanged.
    ''' </summary>
    Public Sub DefinirSeccioComGenèrica(ByVal DenominacioSeccio As String, ByVal CentreDeGravetat As Double, ByVal InerciaY As Double, ByVal InerciaZ As Double, _
        ByVal Area As Double, ByVal Perimetre As Double)
        m_Denominacio = DenominacioSeccio
        m_K1 = 6
        m_K2 = CentreDeGravetat
        m_K3 = InerciaY
        m_K4 = InerciaZ
        m_K5 = Area
        m_K6 = Perimetre
        m_K7 = -1
        m_K8 = -1
    End Sub
    ''' <summary>
    ''' Fields start at 0 and Nothing, so K1 = 0 falls to Case Else in every property until an
    ''' Afegir or Definir method sets it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
End Class
