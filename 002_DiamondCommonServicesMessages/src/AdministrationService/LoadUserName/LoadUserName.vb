Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadUserName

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
        ''' A UserID of 0 is not emitted and reads back as 0, the same as an id never set.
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
        ''' Serialized independently of UserID, so either id can be omitted as 0 while the other is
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
    <KnownType(GetType(Name))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"
        ''' <summary>
        ''' Gets or sets the value for UserName".
        ''' </summary>
        ''' <value>The value to set UserEmployeeLink.</value>
        <DataMember(EmitDefaultValue:=False, Name:="LoadUserName")>
        Private m_UserEmployeeLink As InsCollection(Of Name)
        ''' <summary>
        ''' The property name differs from the wire name "LoadUserName" and holds Name objects. Only
        ''' the wire name is fixed by the contract. The field has no initializer, so a response
        ''' without the member deserializes with Nothing here.
        ''' </summary>
        Public Property UserEmployeeLink As InsCollection(Of Name)
            Get
                Return m_UserEmployeeLink
            End Get
            Set(ByVal value As InsCollection(Of Name))
                m_UserEmployeeLink = value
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
    <MessageContract(WrapperName:="LoadUserName.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Represents the SOAP message.
    ''' </summary>
    <MessageContract(WrapperName:="LoadUserName.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
