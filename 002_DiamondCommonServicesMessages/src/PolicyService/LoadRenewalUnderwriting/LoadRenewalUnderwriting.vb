' Defines the request and response messages for loading renewal underwriting records. The request
' sends a policy id, a renewal version and a policy status code id. The reply returns an
' InsCollection of Policy.RenewalUnderwriting objects. Request and Response bind the data classes
' to the LoadRenewalUnderwriting wrapper names, and each request integer is omitted from the
' payload when it is 0.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Catalogs
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Types
Imports Diamond.Common.Services.Params

Namespace PolicyService.LoadRenewalUnderwriting
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' A zero in any of the three ids is not written, so the service reads 0 whether the caller
        ''' set 0 or left the field unset.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32
        <DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)>
        Private m_RenewalVersion As Int32
        <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)>
        Private m_PolicyStatusCodeId As Int32

        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                m_PolicyId = value
            End Set
        End Property

        Public Property RenewalVersion() As Int32
            Get
                Return m_RenewalVersion
            End Get
            Set(ByVal value As Int32)
                m_RenewalVersion = value
            End Set
        End Property

        Public Property PolicyStatusCodeId() As Int32
            Get
                Return m_PolicyStatusCodeId
            End Get
            Set(ByVal value As Int32)
                m_PolicyStatusCodeId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType lets the serializer write and read RenewalUnderwriting instances held in Items.
    ''' </summary>
    <DataContract(), KnownType(GetType(Diamond.Common.Objects.Policy.RenewalUnderwriting))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Items", EmitDefaultValue:=False)>
        Private m_Items As InsCollection(Of Diamond.Common.Objects.Policy.RenewalUnderwriting)

        ''' <summary>
        ''' The property is read-only, so callers fill the returned collection and deserialization
        ''' sets the private field directly.
        ''' </summary>
        Public ReadOnly Property Items() As InsCollection(Of Diamond.Common.Objects.Policy.RenewalUnderwriting)
            Get
                ' The collection is created lazily, so the getter never yields Nothing. A
                ' collection created this way is sent as an empty Items element instead of being
                ' omitted.
                If m_Items Is Nothing Then m_Items = New InsCollection(Of Diamond.Common.Objects.Policy.RenewalUnderwriting)
                Return m_Items
            End Get
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub


    End Class

    <MessageContract(WrapperName:="LoadRenewalUnderwriting.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadRenewalUnderwriting.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
