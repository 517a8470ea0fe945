' Defines the WCF message pair for loading Medicare responsible reporting entity code
' configurations. The request carries a LoadAll flag and a list of claim control Ids, and the
' response returns configurations in an InsCollection. Both collection fields are created by field
' initializers, so a newly constructed instance starts with empty collections rather than Nothing.
' Request and Response bind the data classes to the generic message bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims
Imports System.Collections.Generic
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Claimant

Namespace ClaimsService.LoadMedicareResponsibleReportingEntityCodeConfigs

    ''' <summary>
    ''' LoadMedicareResponsibleReportingEntityCodeConfigs Request Data
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' False is never written, so the service cannot tell an explicit False from a request that
        ''' left LoadAll unset.
        ''' </summary>
        <DataMember(Name:="LoadAll", EmitDefaultValue:=False)>
        Private m_LoadAll As Boolean


        ''' <summary>
        ''' The initializer runs when a caller constructs the object, but the data contract
        ''' serializer skips initializers and constructors when reading. If a sender assigns
        ''' Nothing, the member is omitted and the service sees Nothing instead of an empty list.
        ''' </summary>
        <DataMember(Name:="ClaimControlIds", EmitDefaultValue:=False)>
        Private m_ClaimControlIds As New List(Of Integer)


#End Region

#Region " Public Properties "
        Public Property LoadAll() As Boolean
            Get
                Return Me.m_LoadAll
            End Get
            Set(ByVal value As Boolean)
                Me.m_LoadAll = value
            End Set
        End Property


        Public Property ClaimControlIds() As List(Of Integer)
            Get
                Return Me.m_ClaimControlIds
            End Get
            Set(ByVal value As List(Of Integer))
                Me.m_ClaimControlIds = value
            End Set
        End Property

#End Region

#Region " Construction/Destruction "
        Public Sub New()
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' LoadMedicareResponsibleReportingEntityCodeConfigs Response Data
    ''' </summary>
    <DataContract(), KnownType(GetType(MedicareResponsibleReportingEntityCodeConfig))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        ''' <summary>
        ''' Follows the same initializer rule as ClaimControlIds, so a new response starts with an
        ''' empty collection. An empty collection is still written, because only Nothing counts as
        ''' the default for a reference type.
        ''' </summary>
        <DataMember(Name:="MedicareResponsibleReportingEntityCodeConfigs", EmitDefaultValue:=False)>
        Private m_MedicareResponsibleReportingEntityCodeConfigs As New InsCollection(Of MedicareResponsibleReportingEntityCodeConfig)


#End Region

#Region " Public Properties "
        Public Property MedicareResponsibleReportingEntityCodeConfigs() As InsCollection(Of MedicareResponsibleReportingEntityCodeConfig)
            Get
                Return Me.m_MedicareResponsibleReportingEntityCodeConfigs
            End Get
            Set(ByVal value As InsCollection(Of MedicareResponsibleReportingEntityCodeConfig))
                Me.m_MedicareResponsibleReportingEntityCodeConfigs = value
            End Set
        End Property
#End Region


#Region " Construction/Destruction "
        Public Sub New()
        End Sub

#End Region


    End Class

    ''' <summary>
    ''' Request for LoadMedicareResponsibleReportingEntityCodeConfigs query.
    ''' </summary>

    <MessageContract(WrapperName:="LoadMedicareResponsibleReportingEntityCodeConfigs.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Response for LoadMedicareResponsibleReportingEntityCodeConfigs query.
    ''' </summary>
    <MessageContract(WrapperName:="LoadMedicareResponsibleReportingEntityCodeConfigs.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
