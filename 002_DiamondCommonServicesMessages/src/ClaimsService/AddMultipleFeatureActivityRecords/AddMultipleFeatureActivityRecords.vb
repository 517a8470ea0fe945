' Defines the wire messages for adding several feature activity records for one feature of a
' claimant. RequestData carries a collection of FeatureActivity items plus the claim control id,
' claimant number and feature number; ResponseData returns a collection of Personnel records and a
' Success flag. Several wire names differ from the property names: ClaimActivities travels as
' ClaimFeatureActivities and FeaturePersonnels as ClaimControlPersonnels. Anything that reads or
' writes the message by element name must therefore use the DataMember names. Both collections are
' read-only and created empty on first read.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Activity
Imports Diamond.Common.Objects.Claims.Feature
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.AddMultipleFeatureActivityRecords

    ''' <summary>
    ''' KnownType lets the serializer accept FeatureActivity objects inside the collection.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(FeatureActivity))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The element is named ClaimFeatureActivities while the field and property say
        ''' ClaimActivities; renaming the field or property leaves the message unchanged, but
        ''' changing Name changes the contract.
        ''' </summary>
        <DataMember(Name:="ClaimFeatureActivities", EmitDefaultValue:=False)>
        Private m_ClaimActivities As InsCollection(Of FeatureActivity)

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        ''' <summary>
        ''' A feature number of 0 is not sent and reads back as 0, so 0 and missing are
        ''' indistinguishable on the receiving side.
        ''' </summary>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Private m_ClaimFeatureNum As Integer

        Public ReadOnly Property ClaimActivities As InsCollection(Of FeatureActivity)
            Get
                ' Deserialization skips initializers, so a message without ClaimFeatureActivities
                ' leaves the field Nothing; this check hands callers an empty collection.
                If m_ClaimActivities Is Nothing Then
                    m_ClaimActivities = New InsCollection(Of FeatureActivity)
                End If
                Return m_ClaimActivities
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

        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureNum = value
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
    <KnownType(GetType(Personnel))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Sent as ClaimControlPersonnels, the same element name the other activity responses here
        ''' use, even though the field and property are called FeaturePersonnels.
        ''' </summary>
        <DataMember(Name:="ClaimControlPersonnels", EmitDefaultValue:=False)>
        Private m_FeaturePersonnels As InsCollection(Of Personnel)

        ''' <summary>
        ''' The initializer only matters for objects built with New; a deserialized response gets
        ''' False from the type default.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean = False

        Public ReadOnly Property FeaturePersonnels As InsCollection(Of Personnel)
            Get
                ' Same lazy creation as the request: a response that carried no personnel reads as
                ' an empty collection, not Nothing.
                If m_FeaturePersonnels Is Nothing Then
                    m_FeaturePersonnels = New InsCollection(Of Personnel)
                End If
                Return m_FeaturePersonnels
            End Get
        End Property

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Has no body, like the other two hooks in each class here, so fields are serialized as
        ''' stored.
        ''' </summary>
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

    <MessageContract(WrapperName:="AddMultipleFeatureActivityRecords.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="AddMultipleFeatureActivityRecords.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
