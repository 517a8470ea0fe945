' Defines the wire messages for adding feature activities to a claim. RequestData carries a
' collection of FeatureActivity items and the claim control id; ResponseData returns a collection
' of Personnel records and a Success flag, and each is wrapped by the Request and Response message
' contracts. Both collection properties are read-only and create an empty InsCollection on first
' read, so callers add items to the returned collection rather than assigning a new one. The
' serialization hooks on both data classes have no body, so fields go out and come back as stored.
Imports Diamond.Common.Objects.Claims.Activity
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.AddFeatureActivities

    ''' <summary>
    ''' KnownType lets the serializer accept FeatureActivity objects inside the collection when
    ''' reading a message.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(FeatureActivity))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="FeatureActivities", EmitDefaultValue:=False)>
        Private m_FeatureActivities As InsCollection(Of FeatureActivity)

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        Public ReadOnly Property FeatureActivities As InsCollection(Of FeatureActivity)
            Get
                ' DataContractSerializer does not run constructors or initializers, so a message
                ' without FeatureActivities leaves the field Nothing; this check hands callers an
                ' empty collection instead.
                If m_FeatureActivities Is Nothing Then
                    m_FeatureActivities = New InsCollection(Of FeatureActivity)
                End If
                Return m_FeatureActivities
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

        <DataMember(Name:="ClaimControlPersonnels", EmitDefaultValue:=False)>
        Private m_ClaimControlPersonnels As InsCollection(Of Personnel)

        ''' <summary>
        ''' The initializer only matters for objects built with New; a deserialized response gets
        ''' False from the type default, which is also what an omitted Success means.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean = False

        ''' <summary>
        ''' Created on first read like the request's collection, so reading a response with no
        ''' personnel gives an empty collection, not Nothing.
        ''' </summary>
        Public ReadOnly Property ClaimControlPersonnels As InsCollection(Of Personnel)
            Get
                If m_ClaimControlPersonnels Is Nothing Then
                    m_ClaimControlPersonnels = New InsCollection(Of Personnel)
                End If
                Return m_ClaimControlPersonnels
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

    <MessageContract(WrapperName:="AddFeatureActivities.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="AddFeatureActivities.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
