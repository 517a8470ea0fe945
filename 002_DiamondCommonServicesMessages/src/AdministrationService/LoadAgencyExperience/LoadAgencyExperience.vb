' Carries an agency id, a start and end month and year, and three flags to the service, and
' returns a single AgencyExperience object, as WCF data and message contracts. Request and
' Response wrap the data classes in named messages through the generic base classes. Every field
' drops out of the message when it holds 0 or False, and the receiver then reads it back as 0 or
' False.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency
Imports Diamond.Common.Objects.Policy

Namespace AdministrationService.LoadAgencyExperience

    <DataContract()> _
Public Class RequestData

        Inherits RequestDataBase

#Region "Data Members"

        ''' <summary>
        ''' The properties below accept any Integer or Boolean and pass it through unchanged.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer

        ''' <summary>
        ''' A month or year of 0 is not written. For example, a StartMonth of 0 and a StartYear of
        ''' 2020 send only StartYear, and the service reads StartMonth as 0.
        ''' </summary>
        <DataMember(Name:="StartMonth", EmitDefaultValue:=False)> _
        Private m_StartMonth As Integer

        <DataMember(Name:="StartYear", EmitDefaultValue:=False)> _
        Private m_StartYear As Integer

        <DataMember(Name:="EndMonth", EmitDefaultValue:=False)> _
        Private m_EndMonth As Integer

        <DataMember(Name:="EndYear", EmitDefaultValue:=False)> _
        Private m_EndYear As Integer

        ''' <summary>
        ''' SinceInception, IncludeExpenses and ChangeInReserve are written only when True, so an
        ''' absent flag means False.
        ''' </summary>
        <DataMember(Name:="SinceInception", EmitDefaultValue:=False)> _
        Private m_SinceInception As Boolean

        <DataMember(Name:="IncludeExpenses", EmitDefaultValue:=False)> _
        Private m_IncludeExpenses As Boolean

        <DataMember(Name:="ChangeInReserve", EmitDefaultValue:=False)> _
        Private m_ChangeInReserve As Boolean

#End Region

#Region "Properties"

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property

        Public Property StartMonth() As Integer
            Get
                Return m_StartMonth
            End Get
            Set(ByVal value As Integer)
                m_StartMonth = value
            End Set
        End Property

        Public Property StartYear() As Integer
            Get
                Return m_StartYear
            End Get
            Set(ByVal value As Integer)
                m_StartYear = value
            End Set
        End Property

        Public Property EndMonth() As Integer
            Get
                Return m_EndMonth
            End Get
            Set(ByVal value As Integer)
                m_EndMonth = value
            End Set
        End Property

        Public Property EndYear() As Integer
            Get
                Return m_EndYear
            End Get
            Set(ByVal value As Integer)
                m_EndYear = value
            End Set
        End Property

        Public Property SinceInception() As Boolean
            Get
                Return m_SinceInception
            End Get
            Set(ByVal value As Boolean)
                m_SinceInception = value
            End Set
        End Property

        Public Property IncludeExpenses() As Boolean
            Get
                Return m_IncludeExpenses
            End Get
            Set(ByVal value As Boolean)
                m_IncludeExpenses = value
            End Set
        End Property

        Public Property ChangeInReserve() As Boolean
            Get
                Return m_ChangeInReserve
            End Get
            Set(ByVal value As Boolean)
                m_ChangeInReserve = value
            End Set
        End Property

#End Region

#Region "Constructors"

#End Region


    End Class
    ''' <summary>
    ''' No KnownType attribute is present, so only the declared AgencyExperience type is expected
    ''' for the single member.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Data Members"

        ''' <summary>
        ''' A single object rather than a collection; a Nothing value is left out of the message.
        ''' </summary>
        <DataMember(Name:="AgencyExperience", EmitDefaultValue:=False)> _
        Private m_AgencyExperience As AgencyExperience

#End Region

#Region "Constructors"

#End Region

#Region "Properties"

        ''' <summary>
        ''' Returns Nothing until a value is set or deserialized.
        ''' </summary>
        Public Property AgencyExperience() As AgencyExperience
            Get
                Return m_AgencyExperience
            End Get
            Set(ByVal value As AgencyExperience)
                m_AgencyExperience = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' The wrapper name must match on client and service.
    ''' </summary>
    <MessageContract(WrapperName:="LoadAgencyExperience.Request")> _
Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="LoadAgencyExperience.Response")> _
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
