Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadReinsurance
    ''' <remarks/>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"

        ''' <remarks/>
        <DataMember(EmitDefaultValue:=False, Name:="ReinsuranceContractTypeId")>
        Private m_ReinsuranceContractTypeId As Integer
        ''' <summary>
        ''' A ReinsuranceContractTypeId of 0 is not emitted and reads back as 0 on the receiver.
        ''' </summary>
        Public Property ReinsuranceContractTypeId As Integer
            Get
                Return m_ReinsuranceContractTypeId
            End Get
            Set(ByVal value As Integer)
                m_ReinsuranceContractTypeId = value
            End Set
        End Property

#End Region

    End Class

    ''' <remarks/>
    <DataContract()>
    <KnownType(GetType(ReinsuranceTreaty))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"
        ''' <remarks/>
        <DataMember(EmitDefaultValue:=False, Name:="ReinsuranceTreaty")>
        Private m_ReinsuranceTreaty As InsCollection(Of ReinsuranceTreaty)
        ''' <summary>
        ''' The serializer uses the field, so this lazy creation only affects callers.
        ''' </summary>
        Public Property ReinsuranceTreaty As InsCollection(Of ReinsuranceTreaty)
            Get
                ' The first read stores an empty collection in the field. Serializing after that
                ' sends an empty ReinsuranceTreaty element instead of omitting it. On the
                ' receiving side, a missing member also reads as an empty collection.
                If m_ReinsuranceTreaty Is Nothing Then
                    m_ReinsuranceTreaty = New InsCollection(Of ReinsuranceTreaty)
                End If

                Return m_ReinsuranceTreaty
            End Get

            Set(ByVal value As InsCollection(Of ReinsuranceTreaty))
                ' Nothing may be stored, and the next read replaces it with a new empty
                ' collection.
                m_ReinsuranceTreaty = value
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
    <MessageContract(WrapperName:="LoadReinsurance.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Represents the SOAP message.
    ''' </summary>
    <MessageContract(WrapperName:="LoadReinsurance.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
