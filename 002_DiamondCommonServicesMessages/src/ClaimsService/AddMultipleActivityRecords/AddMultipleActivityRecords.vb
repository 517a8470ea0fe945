' Defines the wire messages for adding several claim activity records in one call. RequestData
' carries a collection of ClaimActivity items and the claim control id; ResponseData returns a
' collection of Personnel records and a Success flag, and the two are wrapped by Request and
' Response. Both collections are exposed read-only and created empty on first read, so callers
' fill the returned collection instead of assigning one. All DataMembers use
' EmitDefaultValue:=False, so zero ids, False and Nothing collections are not sent.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Activity
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.AddMultipleActivityRecords

    ''' <summary>
    ''' KnownType lets the serializer accept ClaimActivity objects inside the collection.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(ClaimActivity))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ClaimActivities", EmitDefaultValue:=False)>
        Private m_ClaimActivities As InsCollection(Of ClaimActivity)

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        Public ReadOnly Property ClaimActivities As InsCollection(Of ClaimActivity)
            Get
                ' Deserialization skips constructors and initializers, so a message without
                ' ClaimActivities leaves the field Nothing; this check replaces it with an empty
                ' collection on first read.
                If m_ClaimActivities Is Nothing Then
                    m_ClaimActivities = New InsCollection(Of ClaimActivity)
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
        ''' The initializer only matters for objects built with New; deserialized responses get
        ''' False from the type default, as they do when Success is omitted.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean = False

        Public ReadOnly Property ClaimControlPersonnels As InsCollection(Of Personnel)
            Get
                ' Same lazy creation as the request: reading a response that carried no personnel
                ' gives an empty collection, not Nothing.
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

    <MessageContract(WrapperName:="AddMultipleActivityRecords.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="AddMultipleActivityRecords.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
