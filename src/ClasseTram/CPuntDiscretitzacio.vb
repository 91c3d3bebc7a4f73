Option Strict On
Option Explicit On
Option Infer Off

''' Classe que serveix per modelitzar els punts de discretització de l'estructure, els punts 
''' de discretització es calculen una vegada s'ha acceptat el proper tram.
Public Class CPuntDiscretitzacio

    ''Declaració de les variables locas de la classe
    Private m_CoordenadaX As Double ' Si es una viga recta o el desenvolupament exterior del tram en cas que sigui un arc
    ''' <summary>
    ''' Points start unselected when they are created directly rather than through AfegirPunt.
    ''' </summary>
    Private m_Seleccionat As Boolean = False 'Orientada a usuari, ens indica si s'ha seleccionat el punt o no

    ''' Proporciona la propietat per LLEGIR I/O ESCRIURE I/O ACTUALITZAR la propietat de la coordenada X del punt de discretització 
    Public Property CoordenadaX() As Double
        Get
            CoordenadaX = m_CoordenadaX
        End Get
        Set(ByVal Value As Double)
            m_CoordenadaX = Value
        End Set
    End Property

    ''' Proporciona la propietat per LLEGIR I/O ESCRIURE I/O ACTUALITZAR la propietat que ens indica si s'ha
    ''' seleccionat el punt de discretització.
    Public Property Seleccionat() As Boolean
        Get
            Seleccionat = m_Seleccionat
        End Get
        Set(ByVal Value As Boolean)
            m_Seleccionat = Value
        End Set
    End Property

End Class
