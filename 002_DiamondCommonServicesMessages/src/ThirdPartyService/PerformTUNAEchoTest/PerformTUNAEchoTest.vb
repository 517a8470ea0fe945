' Defines the messages for a TUNA echo test. The request carries nothing beyond its base, and the
' reply returns a Message string. ResponseData uses serialization callbacks so that a blank
' Message is never written, yet Message reads back as a non-null string after serializing or
' deserializing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.PerformTUNAEchoTest

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
        End Sub
    End Class

#Region " ResponseData "

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


#Region " Private Members "
        <DataMember(Name:="Message", EmitDefaultValue:=False)>
        Private m_Message As String
#End Region


#Region "Public Properties"

        Public Property Message() As String
            Get
                Return m_Message
            End Get
            Set(ByVal value As String)
                m_Message = value
            End Set
        End Property
#End Region

#Region " Constructors "
        Public Sub New()
        End Sub
#End Region

#Region " DataContract Serialization Event Handlers "
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace text becomes Nothing before writing, so EmitDefaultValue drops
            ' the element. For example, a Message of three spaces is not sent at all.
            If (String.IsNullOrWhiteSpace(Me.m_Message)) Then
                Me.m_Message = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and turns the Nothing set above into String.Empty. A sender that
            ' had three spaces is therefore left holding an empty string rather than its original
            ' text.
            If (Me.m_Message Is Nothing) Then
                Me.m_Message = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An absent Message element leaves the field Nothing. Turning it into String.Empty
            ' lets readers use the value without a null check.
            If (Me.m_Message Is Nothing) Then
                Me.m_Message = String.Empty
            End If
        End Sub
#End Region

    End Class
#End Region

#Region " Request/Response "

    <MessageContract(WrapperName:="PerformTUNAEchoTest.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
        Public Sub New()
        End Sub

    End Class

    <MessageContract(WrapperName:="PerformTUNAEchoTest.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class
#End Region


End Namespace
