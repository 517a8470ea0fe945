Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.EFT

Namespace AdministrationService.LoadSelectedEFTAccount

    ''' <summary>
    ''' Request payload for loading one EFT account. The account id is its only member of its own.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"

        ''' <summary>
        ''' With EmitDefaultValue False, an id of 0 is left off the wire. The receiver then reads 0
        ''' from the field default, so 0 and an absent id arrive the same way.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="EFTAccount")>
        Private m_EFTAccount As Long
        Public Property EFTAccount As Long
            Get
                Return m_EFTAccount
            End Get
            Set(ByVal value As Long)
                m_EFTAccount = value
            End Set
        End Property

#End Region

    End Class

    ''' <remarks/>
    <DataContract()>
    <KnownType(GetType(EftAccount))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"

        ''' <summary>
        ''' Gets or sets the value for SelectedEFTAccount"/>.
        ''' </summary>
        ''' <value>The value to set SelectedEFTAccount.</value>
        <DataMember(EmitDefaultValue:=False, Name:="EFTAccount")>
        Private m_SelectedEFTAccount As InsCollection(Of EftAccount)
        ''' <summary>
        ''' Serialized under the wire name "EFTAccount", not the property name. The property can be
        ''' renamed but the Name value cannot. The field has no initializer, so a response without
        ''' this member leaves it Nothing and callers must check before iterating.
        ''' </summary>
        Public Property SelectedEFTAccount As InsCollection(Of EftAccount)
            Get
                Return m_SelectedEFTAccount
            End Get
            Set(ByVal value As InsCollection(Of EftAccount))
                m_SelectedEFTAccount = value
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
    <MessageContract(WrapperName:="LoadSelectedEFTAccount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Represents the SOAP message.
    ''' </summary>
    <MessageContract(WrapperName:="LoadSelectedEFTAccount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
