''' <summary>
''' One node (support) of the beam, with the values of its row of the Nusos table. Tipus keeps the
''' caller's text as given ("Lliure", "Articulat", "Encastat", "Pilar Inferior", ...), since the
''' drawing compares it. Pillar fields a node type does not use stay at Nothing or zero.
''' </summary>
Public Class CNus


    Private m_Nus As Integer
    Public Property Nus() As Integer
        Get
            Return m_Nus
        End Get
        Set(ByVal value As Integer)
            m_Nus = value
        End Set
    End Property


    Private m_Tipus As String
    Public Property Tipus() As String
        Get
            Return m_Tipus
        End Get
        Set(ByVal value As String)
            m_Tipus = value
        End Set
    End Property


    Private m_Material As ClasseFormigó.CFormigó
    Public Property Material() As ClasseFormigó.CFormigó
        Get
            Return m_Material
        End Get
        Set(ByVal value As ClasseFormigó.CFormigó)
            m_Material = value
        End Set
    End Property


    Private m_SeccioPilarInferior As Clase_Seccio.CSeccio
    Public Property SeccioPilarInferior() As Clase_Seccio.CSeccio
        Get
            Return m_SeccioPilarInferior
        End Get
        Set(ByVal value As Clase_Seccio.CSeccio)
            m_SeccioPilarInferior = value
        End Set
    End Property


    Private m_LongitudPilarInferior As Double
    Public Property LongitudPilarInferior() As Double
        Get
            Return m_LongitudPilarInferior
        End Get
        Set(ByVal value As Double)
            m_LongitudPilarInferior = value
        End Set
    End Property


    Private m_SeccioPilarSuperior As Clase_Seccio.CSeccio
    Public Property SeccioPilarSuperior() As Clase_Seccio.CSeccio
        Get
            Return m_SeccioPilarSuperior
        End Get
        Set(ByVal value As Clase_Seccio.CSeccio)
            m_SeccioPilarSuperior = value
        End Set
    End Property


    Private m_LongitudPilarSuperior As Double
    Public Property LongitudPilarSuperior() As Double
        Get
            Return m_LongitudPilarSuperior
        End Get
        Set(ByVal value As Double)
            m_LongitudPilarSuperior = value
        End Set
    End Property


End Class
