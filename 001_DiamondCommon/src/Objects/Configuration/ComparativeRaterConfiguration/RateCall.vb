' Holds five independent Boolean switches for a rate call, each with a plain getter and setter and
' no validation or serialization attributes.
Namespace Objects.Configuration.ComparativeRaterConfiguration
Public Class RateCall

    ''' <summary>
    ''' All five flags start False because the constructor sets nothing, and no code in the class
    ''' ties one flag to another.
    ''' </summary>
    Private m_AutoCheckReport As Boolean

    Public Sub New()

    End Sub

    Public Property AutoCheckReport() As Boolean
        Get
            Return m_AutoCheckReport
        End Get
        Set(ByVal value As Boolean)
            m_AutoCheckReport = value
        End Set
    End Property

    Private m_MVRReport As Boolean

    Public Property MVRReport() As Boolean
        Get
            Return m_MVRReport
        End Get
        Set(ByVal value As Boolean)
            m_MVRReport = value
        End Set
    End Property

    ''' <summary>
    ''' IIXMVRReport is stored separately from MVRReport, so setting one leaves the other unchanged.
    ''' </summary>
    Private m_IIXMVRReport As Boolean

    Public Property IIXMVRReport() As Boolean
        Get
            Return m_IIXMVRReport
        End Get
        Set(ByVal value As Boolean)
            m_IIXMVRReport = value
        End Set
    End Property

    Private m_ClueReport As Boolean

    Public Property ClueReport() As Boolean
        Get
            Return m_ClueReport
        End Get
        Set(ByVal value As Boolean)
            m_ClueReport = value
        End Set
    End Property

    Private m_SAQReport As Boolean

    Public Property SAQReport() As Boolean
        Get
            Return m_SAQReport
        End Get
        Set(ByVal value As Boolean)
            m_SAQReport = value
        End Set
    End Property

End Class
End Namespace
