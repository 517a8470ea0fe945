' Adds a typed ResponseData body member to ResponseBase. T needs a public parameterless
' constructor so the getter can create an empty payload when none was set or received.
Imports System.ServiceModel
Imports Diamond.Common.Objects

<Serializable()>
<MessageContract>
Public Class ResponseBase(Of T As New)
    Inherits ResponseBase

#Region "Public Const"

#End Region 'Public Const

#Region "Declarations"

    Private m_ResponseData As T

#End Region 'Declarations

#Region "Public Properties"


    ''' <summary>
    ''' The body member takes the property name, ResponseData, as its element name.
    ''' </summary>
    <MessageBodyMember()>
    Public Property ResponseData() As T
        Get
            If m_ResponseData Is Nothing Then
                m_ResponseData = New T()
            End If
            Return m_ResponseData
        End Get
        Set(ByVal value As T)
            m_ResponseData = value
        End Set
    End Property

#End Region 'Public Properties

#Region "Public Methods"
#End Region 'Public Methods

End Class
