' Defines the request and response for loading one agency record. The request names the agency by
' integer id and carries Boolean switches named for related data such as producers, lines,
' carriers, queues and edocs, plus a producer id. The response returns a single Agency object.
' Every request member omits its default, so a client that sets only AgencyId sends no flags at
' all, and the receiver sees every switch as False. The generic Request and Response classes bind
' these payloads to named message wrappers.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadAgency

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The wire name matches the property. With EmitDefaultValue off an id of 0 is not sent, so
        ''' the receiver cannot tell 0 from a missing id.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property

        ''' <summary>
        ''' Each Include flag below follows the same pattern: only True is written, and any flag the
        ''' sender leaves unset is read as False.
        ''' </summary>
        <DataMember(Name:="IncludeProducers", EmitDefaultValue:=False)>
        Private m_IncludeProducers As Boolean

        Public Property IncludeProducers() As Boolean
            Get
                Return m_IncludeProducers
            End Get
            Set(ByVal value As Boolean)
                m_IncludeProducers = value
            End Set
        End Property

        ''' <summary>
        ''' This flag is set independently of IncludeProducers. Nothing in this class ties the two
        ''' flags together, so any pairing rule lives in the code that reads the request.
        ''' </summary>
        <DataMember(Name:="IncludeProducerLicenseInformation", EmitDefaultValue:=False)>
        Private m_IncludeProducerLicenseInformation As Boolean

        Public Property IncludeProducerLicenseInformation() As Boolean
            Get
                Return m_IncludeProducerLicenseInformation
            End Get
            Set(ByVal value As Boolean)
                m_IncludeProducerLicenseInformation = value
            End Set
        End Property

        <DataMember(Name:="IncludeLobs", EmitDefaultValue:=False)>
        Private m_IncludeLobs As Boolean

        Public Property IncludeLobs() As Boolean
            Get
                Return m_IncludeLobs
            End Get
            Set(ByVal value As Boolean)
                m_IncludeLobs = value
            End Set
        End Property

        <DataMember(Name:="IncludeOtherCarriers", EmitDefaultValue:=False)>
        Private m_IncludeOtherCarriers As Boolean

        Public Property IncludeOtherCarriers() As Boolean
            Get
                Return m_IncludeOtherCarriers
            End Get
            Set(ByVal value As Boolean)
                m_IncludeOtherCarriers = value
            End Set
        End Property

        <DataMember(Name:="IncludeQueues", EmitDefaultValue:=False)>
        Private m_IncludeQueues As Boolean

        Public Property IncludeQueues() As Boolean
            Get
                Return m_IncludeQueues
            End Get
            Set(ByVal value As Boolean)
                m_IncludeQueues = value
            End Set
        End Property

        ''' <summary>
        ''' Although this one is named as an action rather than an Include, it is carried the same
        ''' way: a plain Boolean sent only when True.
        ''' </summary>
        <DataMember(Name:="SynchronizeAgencyGroups", EmitDefaultValue:=False)>
        Private m_SynchronizeAgencyGroups As Boolean

        Public Property SynchronizeAgencyGroups() As Boolean
            Get
                Return m_SynchronizeAgencyGroups
            End Get
            Set(ByVal value As Boolean)
                m_SynchronizeAgencyGroups = value
            End Set
        End Property

        <DataMember(Name:="IncludeAgencySuppressionFormCategories", EmitDefaultValue:=False)>
        Private m_IncludeAgencySuppressionFormCategories As Boolean

        Public Property IncludeAgencySuppressionFormCategories() As Boolean
            Get
                Return m_IncludeAgencySuppressionFormCategories
            End Get
            Set(ByVal value As Boolean)
                m_IncludeAgencySuppressionFormCategories = value
            End Set
        End Property

        <DataMember(Name:="IncludeAgencyEdocs", EmitDefaultValue:=False)>
        Private m_IncludeAgencyEdocs As Boolean

        Public Property IncludeAgencyEdocs() As Boolean
            Get
                Return m_IncludeAgencyEdocs
            End Get
            Set(ByVal value As Boolean)
                m_IncludeAgencyEdocs = value
            End Set
        End Property
        ''' <summary>
        ''' An integer id carried alongside AgencyId, and 0 is omitted. For example, a request with
        ''' AgencyId 12 and AgencyProducerId 0 puts only AgencyId on the wire.
        ''' </summary>
        <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)>
        Private m_AgencyProducerId As Integer

        Public Property AgencyProducerId() As Integer
            Get
                Return m_AgencyProducerId
            End Get
            Set(ByVal value As Integer)
                m_AgencyProducerId = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' When the sender leaves Agency as Nothing, the element is omitted and the receiver's
        ''' property stays Nothing, so callers should check for it before use.
        ''' </summary>
        <DataMember(Name:="Agency", EmitDefaultValue:=False)>
        Private m_Agency As Agency

        Public Property Agency() As Agency
            Get
                Return m_Agency
            End Get
            Set(ByVal value As Agency)
                m_Agency = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper names form part of the message contract. Renaming them changes the SOAP body
    ''' element that both ends must agree on.
    ''' </summary>
    <MessageContract(WrapperName:="LoadAgency.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAgency.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
