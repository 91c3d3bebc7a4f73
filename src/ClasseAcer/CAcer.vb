''' <summary>
''' Plain holder for one active (prestressing) steel entry, as CAcerPassiu is for reinforcing steel:
''' fpk and the relaxation at 80 % (Delta80) stand where the reinforcing steel has fyk, fyd and ftk.
''' </summary>
Public Class CAcer


    ''' <summary>
    ''' The name is stored as given: nothing here or in CColAcer rejects Nothing, an empty text or a
    ''' name already in the collection.
    ''' </summary>
    Private m_NomAcerActiu As String
    Public Property NomAcerActiu() As String
        Get
            Return m_NomAcerActiu
        End Get
        Set(ByVal value As String)
            m_NomAcerActiu = value
        End Set
    End Property


    Private m_ModulDeformacio As Double
    ''' <summary>
    ''' CColAcer.DefinirMaterial fills this from its ModulDeformacioLongitudinal argument. Nothing
    ''' derives this modulus, CoeficientPoisson or ModulTorcio from one another, so changing one
    ''' leaves the others as they were.
    ''' </summary>
    Public Property ModulDeformacio() As Double
        Get
            Return m_ModulDeformacio
        End Get
        Set(ByVal value As Double)
            m_ModulDeformacio = value
        End Set
    End Property


    Private m_CoefPoisson As Double
    Public Property CoeficientPoisson() As Double
        Get
            Return m_CoefPoisson
        End Get
        Set(ByVal value As Double)
            m_CoefPoisson = value
        End Set
    End Property


    Private m_ModulTorcio As Double
    Public Property ModulTorcio() As Double
        Get
            Return m_ModulTorcio
        End Get
        Set(ByVal value As Double)
            m_ModulTorcio = value
        End Set
    End Property


    Private m_CoefTermic As Double
    Public Property CoeficientTermic() As Double
        Get
            Return m_CoefTermic
        End Get
        Set(ByVal value As Double)
            m_CoefTermic = value
        End Set
    End Property


    Private m_Densitat As Double
    ''' <summary>
    ''' Densitat and PesEspecific are separate inputs; neither is computed from the other.
    ''' </summary>
    Public Property Densitat() As Double
        Get
            Return m_Densitat
        End Get
        Set(ByVal value As Double)
            m_Densitat = value
        End Set
    End Property


    Private m_PesEspecific As Double
    Public Property PesEspecific() As Double
        Get
            Return m_PesEspecific
        End Get
        Set(ByVal value As Double)
            m_PesEspecific = value
        End Set
    End Property


    ''' <summary>
    ''' fpk and euk are kept exactly as passed, with no check of sign or range.
    ''' </summary>
    Private m_fpk As Double
    Public Property fpk() As Double
        Get
            Return m_fpk
        End Get
        Set(ByVal value As Double)
            m_fpk = value
        End Set
    End Property


    Private m_euk As Double
    Public Property euk() As Double
        Get
            Return m_euk
        End Get
        Set(ByVal value As Double)
            m_euk = value
        End Set
    End Property


    Private m_Delta80 As Double
    ''' <summary>
    ''' Relaxation at 1000 h under 80 % of fpk, in percent.
    ''' </summary>
    Public Property Delta80() As Double
        Get
            Return m_Delta80
        End Get
        Set(ByVal value As Double)
            m_Delta80 = value
        End Set
    End Property


    ''' <summary>
    ''' DefinirMaterial sets this to 1 when its optional last argument is left out, while a CAcer
    ''' created directly with New starts at 0.
    ''' </summary>
    Private m_CoefiSeguretat As Double
    Public Property CoeficientSeguretat() As Double
        Get
            Return m_CoefiSeguretat
        End Get
        Set(ByVal value As Double)
            m_CoefiSeguretat = value
        End Set
    End Property


End Class
