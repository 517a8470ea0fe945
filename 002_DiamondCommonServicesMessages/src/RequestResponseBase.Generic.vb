' Adds a typed RequestData body member to RequestBase. T must have a public parameterless
' constructor so the getter can create an empty payload when none was assigned or received.
Imports System.ServiceModel
Imports Diamond.Common.Objects

<Serializable()>
<MessageContract()>
Public Class RequestBase(Of T As New)
    Inherits RequestBase

#Region "Public Const"

#End Region 'Public Const

#Region "Declarations"

    Private m_RequestData As T

#End Region 'Declarations

#Region "Public Properties"

    ''' <summary>
    ''' The body member takes the property name, RequestData, as its element name.
    ''' </summary>
    <MessageBodyMember()>
    Public Property RequestData() As T
        Get
            If m_RequestData Is Nothing Then
                m_RequestData = New T()
            End If
            Return m_RequestData
        End Get
        Set(ByVal value As T)
            m_RequestData = value
        End Set
    End Property


#End Region 'Public Properties

#Region "Public Methods"
#End Region 'Public Methods

End Class
