' Defines the messages for LoadCoveragePlanDefaults: the request carries agency, version and
' coverage plan ids, and the response returns a collection of PlanDetail rows. PlanDetail is its
' own data contract, named PlanDetailMessage on the wire and registered on ResponseData through
' KnownType, and each of its fields carries both a DataField name and a DataMember name. Its
' serialization callbacks keep its five text fields off the wire when blank and hold them as
' String.Empty in memory, while the ResponseData getter never returns a Nothing PlanDetails.
' Request and Response bind the data classes to the shared generic bases under the
' LoadCoveragePlanDefaults wrapper names.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace PolicyService.LoadCoveragePlanDefaults
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A zero id is left off the wire and arrives as 0, so the receiving side cannot tell 0
        ''' from an absent id.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        <DataMember(Name:="CoveragePlanId", EmitDefaultValue:=False)>
        Private m_CoveragePlanId As Integer

        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                m_AgencyId = value
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property CoveragePlanId As Integer
            Get
                Return m_CoveragePlanId
            End Get
            Set(value As Integer)
                m_CoveragePlanId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The contract name PlanDetailMessage, not the class name, is the type name the serializer
    ''' writes, so renaming the class leaves the wire format unchanged but changing this Name does
    ''' not.
    ''' </summary>
    <DataContract(Name:="PlanDetailMessage")>
    Public Class PlanDetail
        Inherits InsObject

        ''' <summary>
        ''' Each field has two independent names: the DataField string, lower case with underscores
        ''' such as coverageplan_id, and the DataMember name such as CoveragePlanId, which is the
        ''' one the serializer writes. Renaming one does not change the other.
        ''' </summary>
        <DataField("coverageplan_id")> <DataMember(Name:="CoveragePlanId", EmitDefaultValue:=False)>
        Private m_CoveragePlanId As Integer

        <DataField("agency_id")> <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer

        <DataField("coveragecode_id")> <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)>
        Private m_CoverageCodeId As Integer

        <DataField("version_id")> <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        ''' <summary>
        ''' DefaultCoverageLimitId and LimitId further down are separate fields with separate names;
        ''' like every integer here, a value of 0 is omitted.
        ''' </summary>
        <DataField("default_coveragelimit_id")> <DataMember(Name:="DefaultCoverageLimitId", EmitDefaultValue:=False)>
        Private m_DefaultCoverageLimitId As Integer

        <DataField("coveragecodedatatype_id")> <DataMember(Name:="CoverageCodeDataTypeId", EmitDefaultValue:=False)>
        Private m_CoverageCodeDataTypeId As Integer

        <DataField("company_id")> <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer

        <DataField("state_id")> <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer

        <DataField("lob_id")> <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Private m_LobId As Integer

        ''' <summary>
        ''' StartDate and EndDate are omitted when left at Date.MinValue, the default of Date, and
        ''' then deserialize as Date.MinValue.
        ''' </summary>
        <DataField("start_date")> <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
        Private m_StartDate As Date

        <DataField("end_date")> <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        Private m_EndDate As Date

        ''' <summary>
        ''' The five string fields, CoverageName, CompanyName, StateName, LobName and LimitDscr, are
        ''' the ones the serialization callbacks below normalize; a new string field must be added
        ''' to all three callbacks to get the same treatment.
        ''' </summary>
        <DataField("coverage_name")> <DataMember(Name:="CoverageName", EmitDefaultValue:=False)>
        Private m_CoverageName As String

        <DataField("company_name")> <DataMember(Name:="CompanyName", EmitDefaultValue:=False)>
        Private m_CompanyName As String

        <DataField("state_name")> <DataMember(Name:="StateName", EmitDefaultValue:=False)>
        Private m_StateName As String

        <DataField("lob_name")> <DataMember(Name:="LobName", EmitDefaultValue:=False)>
        Private m_LobName As String

        <DataField("limit_dscr")> <DataMember(Name:="LimitDscr", EmitDefaultValue:=False)>
        Private m_LimitDscr As String

        <DataField("limit_id")> <DataMember(Name:="LimitId", EmitDefaultValue:=False)>
        Private m_LimitId As Integer

        <DataField("coverageplanotherdefault_id")> <DataMember(Name:="CoveragePlanOtherDefaultId", EmitDefaultValue:=False)>
        Private m_CoveragePlanOtherDefaultId As Integer

        Public Property CoveragePlanId As Integer
            Get
                Return m_CoveragePlanId
            End Get
            Set(value As Integer)
                m_CoveragePlanId = value
            End Set
        End Property

        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                m_AgencyId = value
            End Set
        End Property

        Public Property CoverageCodeId As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(value As Integer)
                m_CoverageCodeId = value
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property DefaultCoverageLimitId As Integer
            Get
                Return m_DefaultCoverageLimitId
            End Get
            Set(value As Integer)
                m_DefaultCoverageLimitId = value
            End Set
        End Property

        Public Property CoverageCodeDataTypeId As Integer
            Get
                Return m_CoverageCodeDataTypeId
            End Get
            Set(value As Integer)
                m_CoverageCodeDataTypeId = value
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                m_CompanyId = value
            End Set
        End Property

        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                m_StateId = value
            End Set
        End Property

        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(value As Integer)
                m_LobId = value
            End Set
        End Property

        Public Property StartDate As Date
            Get
                Return m_StartDate
            End Get
            Set(value As Date)
                m_StartDate = value
            End Set
        End Property

        Public Property EndDate As Date
            Get
                Return m_EndDate
            End Get
            Set(value As Date)
                m_EndDate = value
            End Set
        End Property

        Public Property CoverageName As String
            Get
                Return m_CoverageName
            End Get
            Set(value As String)
                m_CoverageName = value
            End Set
        End Property

        Public Property CompanyName As String
            Get
                Return m_CompanyName
            End Get
            Set(value As String)
                m_CompanyName = value
            End Set
        End Property

        Public Property StateName As String
            Get
                Return m_StateName
            End Get
            Set(value As String)
                m_StateName = value
            End Set
        End Property

        Public Property LobName As String
            Get
                Return m_LobName
            End Get
            Set(value As String)
                m_LobName = value
            End Set
        End Property

        Public Property LimitDscr As String
            Get
                Return m_LimitDscr
            End Get
            Set(value As String)
                m_LimitDscr = value
            End Set
        End Property

        Public Property LimitId As Integer
            Get
                Return m_LimitId
            End Get
            Set(value As Integer)
                m_LimitId = value
            End Set
        End Property

        Public Property CoveragePlanOtherDefaultId As Integer
            Get
                Return m_CoveragePlanOtherDefaultId
            End Get
            Set(value As Integer)
                m_CoveragePlanOtherDefaultId = value
            End Set
        End Property

        ''' <summary>
        ''' Before writing, each of the five strings that is empty or only whitespace becomes
        ''' Nothing so that EmitDefaultValue False drops it; with CoverageName "Liability" and
        ''' LobName " ", only CoverageName is written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CoverageName) Then m_CoverageName = Nothing
            If String.IsNullOrWhiteSpace(m_CompanyName) Then m_CompanyName = Nothing
            If String.IsNullOrWhiteSpace(m_StateName) Then m_StateName = Nothing
            If String.IsNullOrWhiteSpace(m_LobName) Then m_LobName = Nothing
            If String.IsNullOrWhiteSpace(m_LimitDscr) Then m_LimitDscr = Nothing
        End Sub

        ''' <summary>
        ''' After writing, Nothing is replaced by String.Empty, so in the example above LobName on
        ''' the sender now reads "" instead of " ".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CoverageName Is Nothing Then m_CoverageName = String.Empty
            If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
            If m_StateName Is Nothing Then m_StateName = String.Empty
            If m_LobName Is Nothing Then m_LobName = String.Empty
            If m_LimitDscr Is Nothing Then m_LimitDscr = String.Empty
        End Sub

        ''' <summary>
        ''' On the receiving side each omitted string arrives as Nothing and is set to String.Empty,
        ''' so all five read as "" rather than Nothing right after deserialization.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_CoverageName Is Nothing Then m_CoverageName = String.Empty
            If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
            If m_StateName Is Nothing Then m_StateName = String.Empty
            If m_LobName Is Nothing Then m_LobName = String.Empty
            If m_LimitDscr Is Nothing Then m_LimitDscr = String.Empty
        End Sub
    End Class

    <DataContract(), KnownType(GetType(PlanDetail))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Left as Nothing, the member is omitted; an empty collection is not the default value and
        ''' is still written.
        ''' </summary>
        <DataMember(Name:="PlanDetails", EmitDefaultValue:=False)>
        Private m_PlanDetails As InsCollection(Of PlanDetail)

        Public Property PlanDetails As InsCollection(Of PlanDetail)
            Get
                ' Lazily creates the collection so callers can add rows or iterate without a null
                ' check, including after deserializing a response that had no PlanDetails element.
                If m_PlanDetails Is Nothing Then m_PlanDetails = New InsCollection(Of PlanDetail)
                Return m_PlanDetails
            End Get
            Set(value As InsCollection(Of PlanDetail))
                m_PlanDetails = value
            End Set
        End Property

        ''' <summary>
        ''' The response-level callbacks have empty bodies, so the collection is written as it is;
        ''' the string handling for each row happens in the PlanDetail callbacks as each item is
        ''' serialized.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the request body, so client and service must agree
    ''' on LoadCoveragePlanDefaults.Request.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadCoveragePlanDefaults.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The response wrapper likewise must match as LoadCoveragePlanDefaults.Response on both ends.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadCoveragePlanDefaults.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
