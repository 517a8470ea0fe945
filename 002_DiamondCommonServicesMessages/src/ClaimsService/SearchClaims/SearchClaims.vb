' Contracts for a claims search. The filter holds a user id, loss and reported date ranges, a loss
' type, a claim age range, a personnel type, an adjuster type and a status. The reply returns a
' collection of ListBySearch rows. Every filter field is omitted from the message when it holds
' its type default, so an unset filter reaches the service as zero, Nothing or a zero-valued enum.
' The Request and Response classes bind the payloads to named wrappers through their generic base
' classes.
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.List
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SearchClaims
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="UsersId", EmitDefaultValue:=False)>
		Private m_UsersId As Integer
		''' <summary>
		''' The date bounds are InsDateTime values. EmitDefaultValue skips only a Nothing reference
		''' or the type's default, so whether an unset bound is omitted depends on that type.
		''' </summary>
		<DataMember(Name:="LossDateRangeBegin", EmitDefaultValue:=False)>
		Private m_LossDateRangeBegin As InsDateTime
		<DataMember(Name:="LossDateRangeEnd", EmitDefaultValue:=False)>
		Private m_LossDateRangeEnd As InsDateTime
		<DataMember(Name:="ReportedDateRangeBegin", EmitDefaultValue:=False)>
		Private m_ReportedDateRangeBegin As InsDateTime
		<DataMember(Name:="ReportedDateRangeEnd", EmitDefaultValue:=False)>
		Private m_ReportedDateRangeEnd As InsDateTime
		<DataMember(Name:="ClaimLossType", EmitDefaultValue:=False)>
		Private m_ClaimLossType As Integer
		''' <summary>
		''' Begin and end travel as two independent integers, and this class keeps no ordering
		''' between them. For example, begin 30 and end 10 are both sent as given, while a bound of
		''' 0 is dropped.
		''' </summary>
		<DataMember(Name:="AgeOfClaimBegin", EmitDefaultValue:=False)>
		Private m_AgeOfClaimBegin As Integer
		<DataMember(Name:="AgeOfClaimEnd", EmitDefaultValue:=False)>
		Private m_AgeOfClaimEnd As Integer
		<DataMember(Name:="PersonnelTypeId", EmitDefaultValue:=False)>
		Private m_PersonnelTypeId As Integer
		''' <summary>
		''' Enum fields are sent by member name, and an enum left at its zero value counts as the
		''' default and is omitted.
		''' </summary>
		<DataMember(Name:="AdjusterTypeId", EmitDefaultValue:=False)>
		Private m_AdjusterTypeId As Enums.Claims.ClaimsAdjusterType 
		<DataMember(Name:="Status", EmitDefaultValue:=False)>
		Private m_Status As Enums.Claims.ClaimControlStatus

		Public Sub New()

		End Sub

		Public Property UsersId() As Integer
			Get
				Return m_UsersId
			End Get
			Set(ByVal value As Integer)
				m_UsersId = value
			End Set
		End Property

		Public Property LossDateRangeBegin() As InsDateTime
			Get
				Return m_LossDateRangeBegin
			End Get
			Set(ByVal value As InsDateTime)
				m_LossDateRangeBegin = value
			End Set
		End Property

		Public Property LossDateRangeEnd() As InsDateTime
			Get
				Return m_LossDateRangeEnd
			End Get
			Set(ByVal value As InsDateTime)
				m_LossDateRangeEnd = value
			End Set
		End Property

		Public Property ReportedDateRangeBegin() As InsDateTime
			Get
				Return m_ReportedDateRangeBegin
			End Get
			Set(ByVal value As InsDateTime)
				m_ReportedDateRangeBegin = value
			End Set
		End Property

		Public Property ReportedDateRangeEnd() As InsDateTime
			Get
				Return m_ReportedDateRangeEnd
			End Get
			Set(ByVal value As InsDateTime)
				m_ReportedDateRangeEnd = value
			End Set
		End Property

		Public Property ClaimLossType() As Integer
			Get
				Return m_ClaimLossType
			End Get
			Set(ByVal value As Integer)
				m_ClaimLossType = value
			End Set
		End Property

		Public Property AgeOfClaimBegin() As Integer
			Get
				Return m_AgeOfClaimBegin
			End Get
			Set(ByVal value As Integer)
				m_AgeOfClaimBegin = value
			End Set
		End Property
		Public Property AgeOfClaimEnd() As Integer
			Get
				Return m_AgeOfClaimEnd
			End Get
			Set(ByVal value As Integer)
				m_AgeOfClaimEnd = value
			End Set
		End Property

		Public Property PersonnelTypeId() As Integer
			Get
				Return m_PersonnelTypeId
			End Get
			Set(ByVal value As Integer)
				m_PersonnelTypeId = value
			End Set
		End Property

		Public Property AdjusterTypeId() As Enums.Claims.ClaimsAdjusterType
			Get
				Return m_AdjusterTypeId
			End Get
			Set(ByVal value As Enums.Claims.ClaimsAdjusterType)
				m_AdjusterTypeId = value
			End Set
		End Property

		Public Property Status() As Enums.Claims.ClaimControlStatus
			Get
				Return m_Status
			End Get
			Set(value As Enums.Claims.ClaimControlStatus)
				m_Status = value
			End Set
		End Property

	End Class

	''' <summary>
	''' ClaimListData is registered as a known type even though the collection below is typed
	''' ListBySearch. The registration only adds a type the serializer will accept.
	''' </summary>
	<DataContract()> _
		<KnownType(GetType(ClaimListData))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="FoundClaims", EmitDefaultValue:=False)>
		Private m_FoundClaims As InsCollection(Of ListBySearch)

		Public Sub New()

		End Sub

		''' <summary>
		''' There is no setter. The getter creates and stores an empty collection when the field is
		''' Nothing, so callers fill the returned collection in place and never see Nothing.
		''' </summary>
		Public ReadOnly Property FoundClaims() As InsCollection(Of ListBySearch)
			Get
				If m_FoundClaims Is Nothing Then
					m_FoundClaims = New InsCollection(Of ListBySearch)
				End If
				Return m_FoundClaims
			End Get
		End Property

		''' <summary>
		''' These serialization callbacks have empty bodies and change nothing during write or read.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			'Do Nothing
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			'Do Nothing
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			'Do Nothing
		End Sub
	End Class

	<MessageContract(WrapperName:="SearchClaims.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SearchClaims.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
