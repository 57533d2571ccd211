''' <summary>
''' Serializable holder of one single flex pipe's catalogue data, read by Calculator when PipeType
''' is SingleFlex. Calculator divides DY, DE and D by 1000 but adds H and C unscaled. It prices this
''' pipe from DE and Serie and never reads DN.
''' </summary>
<Serializable()> _
Public Class SingleFlexPipeType
    Public Property DN() As Integer
        Get
            Return m_DN
        End Get
        Set(value As Integer)
            m_DN = Value
        End Set
    End Property
    Private m_DN As Integer

    Public Property DY() As Double
        Get
            Return m_DY
        End Get
        Set(value As Double)
            m_DY = Value
        End Set
    End Property
    Private m_DY As Double

    Public Property DE() As Double
        Get
            Return m_DE
        End Get
        Set(value As Double)
            m_DE = Value
        End Set
    End Property
    Private m_DE As Double

    Public Property Lmark() As Double
        Get
            Return m_Lmark
        End Get
        Set(value As Double)
            m_Lmark = Value
        End Set
    End Property
    Private m_Lmark As Double

    Public Property H() As Double
        Get
            Return m_H
        End Get
        Set(value As Double)
            m_H = Value
        End Set
    End Property
    Private m_H As Double

    ''' <summary>
    ''' Selects the pricing equation in CalculateInvestment. Only Serie 1 and Serie 2 are priced for
    ''' this type, so any other text gives an investment of 0.
    ''' </summary>
    Public Property Serie() As String
        Get
            Return m_Serie
        End Get
        Set(value As String)
            m_Serie = Value
        End Set
    End Property
    Private m_Serie As String

    Public Property D() As Double
        Get
            Return m_D
        End Get
        Set(value As Double)
            m_D = Value
        End Set
    End Property
    Private m_D As Double

    Public Property C() As Double
        Get
            Return m_C
        End Get
        Set(value As Double)
            m_C = Value
        End Set
    End Property
    Private m_C As Double
End Class
