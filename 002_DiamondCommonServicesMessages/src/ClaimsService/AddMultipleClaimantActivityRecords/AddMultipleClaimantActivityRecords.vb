' Defines the wire messages for adding several claimant activity records for one claimant.
' RequestData carries a collection of ClaimantActivity items together with the claim control id
' and the claimant number; ResponseData returns only a Success flag. The collection is read-only
' and created empty on first read, so callers add items to it rather than assigning it. Zero
' numbers and a False flag are left out of the message because of EmitDefaultValue:=False.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Activity
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.AddMultipleClaimantActivityRecords

    ''' <summary>
    ''' KnownType lets the serializer accept ClaimantActivity objects inside the collection.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(ClaimantActivity))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ClaimantActivities", EmitDefaultValue:=False)>
        Private m_ClaimantActivities As InsCollection(Of ClaimantActivity)

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        ''' <summary>
        ''' A claimant number of 0 is not sent and reads back as 0, so the receiver cannot tell 0
        ''' from missing.
        ''' </summary>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        Public ReadOnly Property ClaimantActivities As InsCollection(Of ClaimantActivity)
            Get
                ' Deserialization skips initializers, so a message without ClaimantActivities
                ' leaves the field Nothing; this check gives callers an empty collection instead.
                If m_ClaimantActivities Is Nothing Then
                    m_ClaimantActivities = New InsCollection(Of ClaimantActivity)
                End If
                Return m_ClaimantActivities
            End Get
        End Property

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
    End Class
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The initializer only matters for objects built with New; a deserialized response gets
        ''' False from the type default, which is also what an omitted Success means.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean = False

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="AddMultipleClaimantActivityRecords.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="AddMultipleFeatureClaimantRecords.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
