' Base for response messages, adding a DiamondValidation body member plus connectivity and timing
' body members to MessageBase; KnownType registers DiamondValidation and ValidationItem with the
' serializer.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

<Serializable()>
<MessageContract()>
<KnownType(GetType(DiamondValidation))>
<KnownType(GetType(ValidationItem))>
Public Class ResponseBase
    Inherits MessageBase

#Region "Public Const"

#End Region 'Public Const

#Region "Declarations"

#End Region 'Declarations

#Region "Public Properties"

    ''' <summary>
    ''' The Protected field, not the read-only property, is the body member, so the serializer fills
    ''' it directly; the getter replaces Nothing with an empty DiamondValidation.
    ''' </summary>
    <MessageBodyMember(Name:="DiamondValidation")> Protected m_DiamondValidation As DiamondValidation
    Public ReadOnly Property DiamondValidation As DiamondValidation
        Get
            If m_DiamondValidation Is Nothing Then
                m_DiamondValidation = New DiamondValidation()
            End If
            Return m_DiamondValidation
        End Get
    End Property

    <MessageBodyMember()>
    Public Property ConnectivityTestSuccessful As Boolean

    <MessageBodyMember()>
    Public Property ProcessTime As Long

    <MessageBodyMember()>
    Public Property ProcessTimeSet As Boolean = False

#End Region 'Public Properties

End Class
