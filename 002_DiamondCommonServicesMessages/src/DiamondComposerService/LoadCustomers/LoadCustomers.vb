' Defines the messages for loading customers. The request carries a single user id, and the
' response carries a collection of Customer objects. RequestData and ResponseData are the
' serialized payloads. Request and Response bind them to RequestBase and ResponseBase through the
' generic argument and give each a fixed wrapper name.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Objects

Namespace DiamondComposerService.LoadCustomers
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

            ''' <summary>
            ''' The attribute sits on the private field, so the serializer reads and writes the
            ''' field directly and names it UsersId on the wire. A value of 0 is the Int32 default,
            ''' so it is left out of the message and reads back as 0.
            ''' </summary>
            <DataMember(Name:="UsersId", EmitDefaultValue:=false)> _
            Private m_UsersId As Int32
            Public Property UsersId() As Int32
                Get
                    Return m_UsersId
                End Get
                Set(ByVal Value As Int32)
                    m_UsersId = Value
                End Set
            End Property
    End Class


    ''' <summary>
    ''' KnownType registers Customer with the serializer so that Customer items in the collection
    ''' are written and read back as that type.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Customer))> _
    Public Class ResponseData
        Inherits ResponseDataBase

            ''' <summary>
            ''' gets / sets Customers
            ''' </summary>
            <DataMember(Name:="Customers", EmitDefaultValue:=false)> _
            Private m_Customers As InsCollection(Of Customer)
            ''' <summary>
            ''' gets / sets list of Customers
            ''' </summary>
            Public Property Customers() As InsCollection(Of Customer)
                Get
                    Return m_Customers
                End Get
                Set(ByVal Value As InsCollection(Of Customer))
                    m_Customers = Value
                End Set
            End Property


        ''' <summary>
        ''' Method on OnSerializing
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        ''' <summary>
        ''' Method OnSerialized
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        ''' <summary>
        ''' Method OnDeserialized
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class


    ''' <summary>
    ''' The wrapper name becomes the element that encloses the message body, so renaming it changes
    ''' the message shape that both ends must share.
    ''' </summary>
    <MessageContract(WrapperName:="LoadCustomers.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadCustomers.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
