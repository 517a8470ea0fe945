' Defines the LoadAgenciesByAgencyGroupId message pair. The request names an agency group and
' carries a set of Include flags that choose which related data should come back with each agency;
' the response returns the agencies as an InsCollection. Every member is a private backing field
' marked as a DataMember with an explicit Name, so the wire names stay fixed even if fields or
' properties are renamed.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency
Imports Diamond.Common.Services.Messages.AdministrationService

Namespace AdministrationService.LoadAgenciesByAgencyGroupId

    ''' <summary>
    ''' This class inherits from the RequestDataBase and represents the data
    ''' to be processed during a given message requested in the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Fields"
        ''' <summary>
        ''' Because EmitDefaultValue is off, a group id of 0 is not written, and the receiver reads
        ''' 0 back anyway, so 0 cannot be told apart from an id that was never set.
        ''' </summary>
        <DataMember(Name:="AgencyGroupId", EmitDefaultValue:=False)>
        Private m_AgencyGroupId As Integer

        ''' <summary>
        ''' Each Include flag is sent only when True; a False flag is dropped from the message and
        ''' reads back as False on the other side, so leaving a flag unset and setting it to False
        ''' mean the same.
        ''' </summary>
        <DataMember(Name:="IncludeProducers", EmitDefaultValue:=False)>
        Private m_IncludeProducers As Boolean

        ''' <summary>
        ''' Set independently of IncludeProducers; nothing in this contract ties the two flags
        ''' together.
        ''' </summary>
        <DataMember(Name:="IncludeProducerLicenseInformation", EmitDefaultValue:=False)>
        Private m_IncludeProducerLicenseInformation As Boolean

        <DataMember(Name:="IncludeLobs", EmitDefaultValue:=False)>
        Private m_IncludeLobs As Boolean

        <DataMember(Name:="IncludeOtherCarriers", EmitDefaultValue:=False)>
        Private m_IncludeOtherCarriers As Boolean

        <DataMember(Name:="IncludeQueues", EmitDefaultValue:=False)>
        Private m_IncludeQueues As Boolean

        <DataMember(Name:="IncludeAgencySuppressionFormCategories", EmitDefaultValue:=False)>
        Private m_IncludeAgencySuppressionFormCategories As Boolean

        ''' <summary>
        ''' New flags should follow the same pattern, a private field with an explicit Name plus a
        ''' property over it, because the serializer reads the field and not the property.
        ''' </summary>
        <DataMember(Name:="IncludeAgencyEdocs", EmitDefaultValue:=False)>
        Private m_IncludeAgencyEdocs As Boolean

#End Region

#Region "Properties"
        ''' <summary>
        ''' Plain pass-through properties with no validation; any Integer, including a negative one,
        ''' is stored as given.
        ''' </summary>
        Public Property AgencyGroupId() As Integer
            Get
                Return m_AgencyGroupId
            End Get
            Set(ByVal value As Integer)
                m_AgencyGroupId = value
            End Set
        End Property

        Public Property IncludeProducers() As Boolean
            Get
                Return m_IncludeProducers
            End Get
            Set(ByVal value As Boolean)
                m_IncludeProducers = value
            End Set
        End Property

        Public Property IncludeProducerLicenseInformation() As Boolean
            Get
                Return m_IncludeProducerLicenseInformation
            End Get
            Set(ByVal value As Boolean)
                m_IncludeProducerLicenseInformation = value
            End Set
        End Property

        Public Property IncludeLobs() As Boolean
            Get
                Return m_IncludeLobs
            End Get
            Set(ByVal value As Boolean)
                m_IncludeLobs = value
            End Set
        End Property

        Public Property IncludeOtherCarriers() As Boolean
            Get
                Return m_IncludeOtherCarriers
            End Get
            Set(ByVal value As Boolean)
                m_IncludeOtherCarriers = value
            End Set
        End Property

        Public Property IncludeQueues() As Boolean
            Get
                Return m_IncludeQueues
            End Get
            Set(ByVal value As Boolean)
                m_IncludeQueues = value
            End Set
        End Property

        Public Property IncludeAgencySuppressionFormCategories() As Boolean
            Get
                Return m_IncludeAgencySuppressionFormCategories
            End Get
            Set(ByVal value As Boolean)
                m_IncludeAgencySuppressionFormCategories = value
            End Set
        End Property

        Public Property IncludeAgencyEdocs() As Boolean
            Get
                Return m_IncludeAgencyEdocs
            End Get
            Set(ByVal value As Boolean)
                m_IncludeAgencyEdocs = value
            End Set
        End Property

#End Region

#Region "Methods"

#End Region

#Region "Constructor"

#End Region

    End Class

    ''' <summary>
    ''' This class inherits from the ResponseDataBase and represents the data
    ''' to be returned during a given message requested in the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Fields"
        ''' <summary>
        ''' When the service leaves this Nothing, the element is omitted and the receiver's property
        ''' is Nothing as well, so callers must check for Nothing before iterating.
        ''' </summary>
        <DataMember(Name:="Agencies", EmitDefaultValue:=False)>
        Private m_Agencies As InsCollection(Of Agency)
#End Region

#Region "Properties"
        ''' <summary>
        ''' Unlike the lazily created collections in LoadLocationDepartmentCodes, this getter hands
        ''' back the field as it is and can return Nothing.
        ''' </summary>
        Public Property Agencies() As InsCollection(Of Agency)
            Get
                Return m_Agencies
            End Get
            Set(ByVal value As InsCollection(Of Agency))
                m_Agencies = value
            End Set
        End Property

#End Region

#Region "Methods"

#End Region

#Region "Constructor"

#End Region

    End Class

    ''' <summary>
    ''' Represents the request message and its data to be processed
    ''' for the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LoadAgenciesByAgencyGroupId.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Properties"

#End Region

#Region "Methods"

#End Region

#Region "Constructor"

#End Region

    End Class

    ''' <summary>
    ''' Represents the response message and its data
    ''' that was processed from the given request message
    ''' for the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LoadAgenciesByAgencyGroupId.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Properties"

#End Region

#Region "Methods"

#End Region

#Region "Constructor"
#End Region

    End Class

End Namespace
