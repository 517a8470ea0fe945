' Asks for the listed properties of a claim control, keyed by a policy id, a policy image number
' and a package part number. The reply returns them as an InsCollection of ClaimControlProperty
' together with a success flag. The property type is registered as known so the serializer can
' read collection items. The serialization hooks on the reply have empty bodies and leave its
' fields unchanged.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadClaimControlListedProperties
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' All three keys are Integers that are omitted when 0, so the reader cannot tell a missing
        ''' element from an explicit 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set
                Me.m_PolicyId = Value
            End Set
        End Property
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum() As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set
                Me.m_PolicyImageNum = Value
            End Set
        End Property
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Private m_PackagePartNum As Integer
        Public Property PackagePartNum() As Integer
            Get
                Return Me.m_PackagePartNum
            End Get
            Set
                Me.m_PackagePartNum = Value
            End Set
        End Property
    End Class

    <DataContract()>
    <KnownType(GetType(Objects.Claims.ClaimControl.ClaimControlProperty))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' No constructor or getter creates this collection, so it is Nothing until assigned, is
        ''' then omitted from the message, and arrives as Nothing. Readers must check for Nothing
        ''' before iterating.
        ''' </summary>
        <DataMember(Name:="ClaimControlProperties", EmitDefaultValue:=False)>
        Private m_ClaimControlProperties As Objects.InsCollection(Of Objects.Claims.ClaimControl.ClaimControlProperty)
        Public Property ClaimControlProperties() As Objects.InsCollection(Of Objects.Claims.ClaimControl.ClaimControlProperty)
            Get
                Return Me.m_ClaimControlProperties
            End Get
            Set
                Me.m_ClaimControlProperties = Value
            End Set
        End Property
        ''' <summary>
        ''' A False flag is not written and reads back as False, the same as a reply where the flag
        ''' was never set.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set
                Me.m_Success = Value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadClaimControlListedProperties.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadClaimControlListedProperties.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
