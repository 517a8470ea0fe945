' Carries a lookup for product type versions between client and service. RequestData holds the
' lookup values and ResponseData returns a collection of ProductTypeVersion items. Request and
' Response wrap each payload in a WCF message contract with a fixed wrapper name. Both payloads
' are serialized through their private fields, so the wire names come from the DataMember
' attributes, not from the public properties.
Imports Diamond.Common.Objects
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.LoadProductTypeVersions

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' A Byte of 0 is left out of the message because EmitDefaultValue is False, and a receiver
        ''' then sees 0 again.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ProductTypeId", EmitDefaultValue:=False)> _
        Private m_ProductTypeId As Byte

        ''' <summary>
        ''' Unlike the other members, this one is always written, so the -1 start value reaches the
        ''' service. A deserialized instance gets its value only from the message, because the
        ''' serializer does not run field initializers.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CustomerId", EmitDefaultValue:=True)> _
        Private m_CustomerId As Int16 = -1

        <System.Runtime.Serialization.DataMember(Name:="ModuleId", EmitDefaultValue:=False)> _
        Private m_ModuleId As Int32

        ''' <summary>
        ''' False is omitted from the message, and a missing member reads back as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="OnlyLoadUsed", EmitDefaultValue:=False)> _
        Private m_OnlyLoadUsed As Boolean

        Public Property ProductTypeId() As Byte
            Get
                Return Me.m_ProductTypeId
            End Get
            Set(ByVal value As Byte)
                Me.m_ProductTypeId = value
            End Set
        End Property

        Public Property CustomerId() As Int16
            Get
                Return Me.m_CustomerId
            End Get
            Set(ByVal value As Int16)
                Me.m_CustomerId = value
            End Set
        End Property

        Public Property ModuleId() As Int32
            Get
                Return Me.m_ModuleId
            End Get
            Set(ByVal value As Int32)
                Me.m_ModuleId = value
            End Set
        End Property

        Public Property OnlyLoadUsed() As Boolean
            Get
                Return Me.m_OnlyLoadUsed
            End Get
            Set(ByVal value As Boolean)
                Me.m_OnlyLoadUsed = value
            End Set
        End Property

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
    End Class

    ''' <summary>
    ''' KnownType registers ProductTypeVersion with the serializer for the items in the collection
    ''' below.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(ProductTypeVersion))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' Nothing is not written, so an absent collection reads back as Nothing rather than as an
        ''' empty one.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ProductTypeVersions", EmitDefaultValue:=False)> _
        Private m_ProductTypeVersions As InsCollection(Of ProductTypeVersion)

        Public Property ProductTypeVersions() As InsCollection(Of ProductTypeVersion)
            Get
                Return Me.m_ProductTypeVersions
            End Get
            Set(ByVal value As InsCollection(Of ProductTypeVersion))
                Me.m_ProductTypeVersions = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadProductTypeVersions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadProductTypeVersions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
