''' <summary>
''' Holds one material record as a name string and eleven Double values, each kept in its own
''' private field and read or written with no checks or side effects. No setter changes any other
''' value: setting Densitat leaves PesEspecific unchanged, and fyd is not worked out from fyk and
''' CoeficientSeguretat. Values that depend on each other therefore stay consistent only if the
''' caller sets them that way. CColAcerPassiu fills every property from DefinirMaterial's arguments,
''' while an instance made directly starts with the name at Nothing and every number at 0.
''' </summary>
Public Class CAcerPassiu


    ''' <summary>
    ''' Nothing until set. CColAcerPassiu never compares names, so two records may carry the same
    ''' one.
    ''' </summary>
    Private m_NomAcerPassiu As String
    Public Property NomAcerPassiu() As String
        Get
            Return m_NomAcerPassiu
        End Get
        Set(ByVal value As String)
            m_NomAcerPassiu = value
        End Set
    End Property


    Private m_ModulDeformacio As Double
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
    Public Property Densitat() As Double
        Get
            Return m_Densitat
        End Get
        Set(ByVal value As Double)
            m_Densitat = value
        End Set
    End Property


    ''' <summary>
    ''' Kept as given, with no link to Densitat; changing one does not adjust the other.
    ''' </summary>
    Private m_PesEspecific As Double
    Public Property PesEspecific() As Double
        Get
            Return m_PesEspecific
        End Get
        Set(ByVal value As Double)
            m_PesEspecific = value
        End Set
    End Property


    Private m_fyk As Double
    Public Property fyk() As Double
        Get
            Return m_fyk
        End Get
        Set(ByVal value As Double)
            m_fyk = value
        End Set
    End Property


    Private m_fyd As Double
    Public Property fyd() As Double
        Get
            Return m_fyd
        End Get
        Set(ByVal value As Double)
            m_fyd = value
        End Set
    End Property


    Private m_ftk As Double
    Public Property ftk() As Double
        Get
            Return m_ftk
        End Get
        Set(ByVal value As Double)
            m_ftk = value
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


    ''' <summary>
    ''' Any value, including 0 or a negative number, is accepted, because this class stores it
    ''' without using it in any calculation.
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
