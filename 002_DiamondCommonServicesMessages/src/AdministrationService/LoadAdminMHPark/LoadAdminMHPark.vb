Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Policy

Namespace AdministrationService.LoadAdminMHPark

    ''' <summary>
    ''' Request payload for one mobile home park, identified by park number and a date.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"
        ''' <summary>
        ''' A ParkNumber of 0 is not emitted and reads back as 0 on the receiver.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ParkNumber")>
        Private m_ParkNumber As Long

        ''' <summary>
        ''' The wire name is "Date" while the property is Dates. A value left at DateTime.MinValue
        ''' is the default, so it is not emitted and reads back as DateTime.MinValue.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Date")>
        Private m_Date As DateTime

        Public Property ParkNumber As Long
            Get
                Return m_ParkNumber
            End Get
            Set(ByVal value As Long)
                m_ParkNumber = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the value for Date"/>.
        ''' </summary>
        ''' <value>The value to set Date.</value>
        Public Property Dates As DateTime
            Get
                Return m_Date
            End Get
            Set(ByVal value As DateTime)
                m_Date = value
            End Set
        End Property


#End Region

    End Class

    ''' <remarks/>
    <DataContract()>
    <KnownType(GetType(MobileHomePark))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"
        ''' <summary>
        ''' Gets or sets the value for MHPark"/>.
        ''' </summary>
        ''' <value>The value to set MHPark.</value>
        <DataMember(EmitDefaultValue:=False, Name:="MHPark")>
        Private m_MHPark As InsCollection(Of MobileHomePark)
        ''' <summary>
        ''' The wire name "MHPark" is fixed. The serializer reads the field, not this getter, so the
        ''' lazy creation below does not apply while deserializing.
        ''' </summary>
        Public Property MHPark As InsCollection(Of MobileHomePark)
            Get
                ' Callers never receive Nothing from this getter. The first read stores an empty
                ' collection in the field, and a later serialization then sends an empty MHPark
                ' element instead of omitting it.
                If m_MHPark Is Nothing Then
                    m_MHPark = New InsCollection(Of MobileHomePark)
                End If
                Return m_MHPark
            End Get
            Set(ByVal value As InsCollection(Of MobileHomePark))
                ' Nothing may be stored here, and the next read replaces it with a new empty
                ' collection.
                m_MHPark = value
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
    <MessageContract(WrapperName:="LoadAdminMHPark.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Represents the SOAP message.
    ''' </summary>
    <MessageContract(WrapperName:="LoadAdminMHPark.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
