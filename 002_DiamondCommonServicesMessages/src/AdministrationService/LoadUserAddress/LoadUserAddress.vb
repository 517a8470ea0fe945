Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadUserAddress

    ''' <remarks/>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"
        ''' <remarks/>
        <DataMember(EmitDefaultValue:=False, Name:="UserID")>
        Private m_UserID As Long

        ''' <remarks/>
        <DataMember(EmitDefaultValue:=False, Name:="UserCategoryID")>
        Private m_UserCategoryID As Long

        ''' <summary>
        ''' A UserID of 0 is not emitted and reads back as 0. The receiver cannot tell it apart from
        ''' a request that left the id unset.
        ''' </summary>
        Public Property UserID As Long
            Get
                Return m_UserID
            End Get
            Set(ByVal value As Long)
                m_UserID = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized independently of UserID, so either id can be 0 and omitted while the other is
        ''' sent.
        ''' </summary>
        Public Property UserCategoryID As Long
            Get
                Return m_UserCategoryID
            End Get
            Set(ByVal value As Long)
                m_UserCategoryID = value
            End Set
        End Property

#End Region

    End Class

    ''' <remarks/>
    <DataContract()>
    <KnownType(GetType(Address))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"
        ''' <summary>
        ''' Gets or sets the value for UserAddress".
        ''' </summary>
        ''' <value>The value to set Address.</value>
        <DataMember(EmitDefaultValue:=False, Name:="LoadUserAddress")>
        Private m_Address As InsCollection(Of Address)
        ''' <summary>
        ''' The wire name is "LoadUserAddress", not the property name. Only the Name value is part
        ''' of the contract. The field has no initializer, so a response without the member leaves
        ''' it Nothing.
        ''' </summary>
        Public Property Address As InsCollection(Of Address)
            Get
                Return m_Address
            End Get
            Set(ByVal value As InsCollection(Of Address))
                m_Address = value
            End Set
        End Property

#End Region

#Region "Serialization Notification"

        ''' <summary>
        ''' [DataContractSerializer][Serialization Notifications]Executes before serializing a Request Data message to a client, service, or database.
        ''' Initializes property
        ''' </summary>
        ''' <param name="context" />
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' [DataContractSerializer][Serialization Notifications]Executes after serializing a Request Data message to a client, service, or database.
        ''' </summary>
        ''' <param name="context" />
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' [DataContractSerializer][Serialization Notifications]Executes after deserializing a Request Data message from a client, service, or database.
        ''' - Performs conversions on Properties
        ''' - Implements Property defaults for empty properties
        ''' - Converts null to empty object if required
        ''' </summary>
        ''' <param name="context" />
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Represents the SOAP message.
    ''' </summary>
    <MessageContract(WrapperName:="LoadUserAddress.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Represents the SOAP message.
    ''' </summary>
    <MessageContract(WrapperName:="LoadUserAddress.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
