' Defines the contracts for validating a claim number. The request sends the number, and the
' response returns a claim number together with a Success flag. Both data classes clean up
' ClaimNumber with the same three serializer hooks. A blank value is sent as absent, and an absent
' value becomes an empty string both after sending and on receipt, so code reading ClaimNumber at
' those points never sees Nothing.
Imports Diamond.Common.Services.Messages.MessageHeaders
Imports Diamond.Common.Services.Messages.MessageBases
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ClaimsService.ValidateClaimNumber
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Public Properties "
#Region " Data Members "
    <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
    Private m_ClaimNumber As String
#End Region

    Public Property ClaimNumber() As String
        Get
            Return m_ClaimNumber
        End Get
        Set(ByVal value As String)
            m_ClaimNumber = value
        End Set
    End Property

#End Region

#Region " SerializationHooks "

    ''' <summary>
    ''' This hook runs before writing. A Nothing, empty or whitespace-only number is set to Nothing
    ''' so that EmitDefaultValue False drops the element. Example: "  " is not sent at all.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_ClaimNumber) Then
            Me.m_ClaimNumber = Nothing
        End If
    End Sub

    ''' <summary>
    ''' This hook runs after writing and turns Nothing back into an empty string so the local object
    ''' is not left holding Nothing. A number that was "  " is now "" rather than its earlier value.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If Me.m_ClaimNumber Is Nothing Then
            Me.m_ClaimNumber = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' This hook runs after reading. An omitted element leaves the field Nothing, and it is
    ''' replaced with an empty string; a non-blank number is kept exactly as received.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If Me.m_ClaimNumber Is Nothing Then
            Me.m_ClaimNumber = String.Empty
        End If
    End Sub

#End Region

End Class

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Public Properties "
#Region " Data Members "

    ''' <summary>
    ''' The response clears up ClaimNumber the same way the request does. A Success of False is
    ''' omitted and reads back as False.
    ''' </summary>
    <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
    Private m_ClaimNumber As String

    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

#End Region

    Public Property ClaimNumber() As String
        Get
            Return m_ClaimNumber
        End Get
        Set(ByVal value As String)
            m_ClaimNumber = value
        End Set
    End Property

    Public Property Success() As Boolean
        Get
            Return m_Success
        End Get
        Set(value As Boolean)
            m_Success = value
        End Set
    End Property
#End Region

#Region " SerializationHooks "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_ClaimNumber) Then
            Me.m_ClaimNumber = Nothing
        End If
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If Me.m_ClaimNumber Is Nothing Then
            Me.m_ClaimNumber = String.Empty
        End If
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If Me.m_ClaimNumber Is Nothing Then
            Me.m_ClaimNumber = String.Empty
        End If
    End Sub

#End Region

End Class


<MessageContract(WrapperName:="ValidateClaimNumber.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

<MessageContract(WrapperName:="ValidateClaimNumber.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class
End Namespace
