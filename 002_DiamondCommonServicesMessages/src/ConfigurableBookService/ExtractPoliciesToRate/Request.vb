' Carries the parameters for extracting policies to rate in a configurable book, and the extracted
' results. RequestData holds integer filters, a date range with a separate renewal start, an
' effective-range flag, a timeout, a policy count and a row window. ResponseData returns a success
' flag, a collection of AnalysisResults and a DataTable of policy images. Every member is written
' with EmitDefaultValue off, so any zero, False or default Date is not sent and reads back as that
' default. A filter set to 0 therefore cannot be told apart from one that was never set.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ConfigurableBookService.ExtractPoliciesToRate

	<DataContract>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' CompanyId, StateId and LobId are plain integers, not objects, so any number, including a
		''' negative one, passes through this contract unchecked.
		''' </summary>
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
		Private m_CompanyId As Integer

		<DataMember(Name:="StateId", EmitDefaultValue:=False)>
		Private m_StateId As Integer

		<DataMember(Name:="LobId", EmitDefaultValue:=False)>
		Private m_LobId As Integer

		<DataMember(Name:="TerritoryNum", EmitDefaultValue:=False)>
		Private m_TerritoryNum As Integer

		''' <summary>
		''' BeginDate, RenewalBeginDate and EndDate are each omitted at Date.MinValue, and the
		''' contract itself enforces no order between them.
		''' </summary>
		<DataMember(Name:="BeginDate", EmitDefaultValue:=False)>
		Private m_BeginDate As Date

		<DataMember(Name:="RenewalBeginDate", EmitDefaultValue:=False)>
		Private m_RenewalBeginDate As Date

		<DataMember(Name:="EndDate", EmitDefaultValue:=False)>
		Private m_EndDate As Date

		<DataMember(Name:="EffectiveRange", EmitDefaultValue:=False)>
		Private m_EffectiveRange As Boolean

		''' <summary>
		''' TimeOut travels as a bare Integer whose unit this type does not fix, and 0 is not sent.
		''' </summary>
		<DataMember(Name:="TimeOut", EmitDefaultValue:=False)>
		Private m_TimeOut As Integer

		<DataMember(Name:="NumPolicies", EmitDefaultValue:=False)>
		Private m_NumPolicies As Integer

		''' <summary>
		''' StartRow and EndRow travel as independent integers. The contract does not relate them to
		''' each other or to NumPolicies, and 0 for either one is omitted.
		''' </summary>
		<DataMember(Name:="StartRow", EmitDefaultValue:=False)>
		Private m_StartRow As Integer

		<DataMember(Name:="EndRow", EmitDefaultValue:=False)>
		Private m_EndRow As Integer

		<DataMember(Name:="RatingVersionId", EmitDefaultValue:=False)>
		Private m_RatingVersionId As Integer

		''' <summary>
		''' The serializer does not run this empty constructor; it sets the fields directly through
		''' their DataMember attributes.
		''' </summary>
		Public Sub New()

		End Sub

#Region "Public Properties"
		Public Property CompanyId As Integer
			Get
				Return m_CompanyId
			End Get
			Set(ByVal value As Integer)
				m_CompanyId = value
			End Set
		End Property

		Public Property StateId As Integer
			Get
				Return m_StateId
			End Get
			Set(ByVal value As Integer)
				m_StateId = value
			End Set
		End Property

		Public Property LobId As Integer
			Get
				Return m_LobId
			End Get
			Set(ByVal value As Integer)
				m_LobId = value
			End Set
		End Property

		Public Property TerritoryNum As Integer
			Get
				Return m_TerritoryNum
			End Get
			Set(ByVal value As Integer)
				m_TerritoryNum = value
			End Set
		End Property

		Public Property BeginDate As Date
			Get
				Return m_BeginDate
			End Get
			Set(ByVal value As Date)
				m_BeginDate = value
			End Set
		End Property

		Public Property RenewalBeginDate As Date
			Get
				Return m_RenewalBeginDate
			End Get
			Set(ByVal value As Date)
				m_RenewalBeginDate = value
			End Set
		End Property

		Public Property EndDate As Date
			Get
				Return m_EndDate
			End Get
			Set(ByVal value As Date)
				m_EndDate = value
			End Set
		End Property

		Public Property EffectiveRange As Boolean
			Get
				Return m_EffectiveRange
			End Get
			Set(ByVal value As Boolean)
				m_EffectiveRange = value
			End Set
		End Property

		Public Property TimeOut As Integer
			Get
				Return m_TimeOut
			End Get
			Set(ByVal value As Integer)
				m_TimeOut = value
			End Set
		End Property

		Public Property NumPolicies As Integer
			Get
				Return m_NumPolicies
			End Get
			Set(ByVal value As Integer)
				m_NumPolicies = value
			End Set
		End Property

		Public Property StartRow As Integer
			Get
				Return m_StartRow
			End Get
			Set(ByVal value As Integer)
				m_StartRow = value
			End Set
		End Property

		Public Property EndRow As Integer
			Get
				Return m_EndRow
			End Get
			Set(ByVal value As Integer)
				m_EndRow = value
			End Set
		End Property

		Public Property RatingVersionId As Integer
			Get
				Return m_RatingVersionId
			End Get
			Set(ByVal value As Integer)
				m_RatingVersionId = value
			End Set
		End Property

#End Region

#Region "Serialization"
#End Region

	End Class

	''' <summary>
	''' KnownType registers AnalysisResults so the serializer accepts it for the items of the
	''' AnalysisResults collection.
	''' </summary>
	<DataContract>
	<KnownType(GetType(Diamond.Common.Objects.ConfigurableBook.AnalysisResults))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		''' <summary>
		''' This collection has no lazy default, so the property returns Nothing until a collection
		''' is assigned, and an unset collection is omitted from the message.
		''' </summary>
		<DataMember(Name:="AnalysisResults", EmitDefaultValue:=False)>
		Private m_AnalysisResults As Common.Objects.InsCollection(Of Diamond.Common.Objects.ConfigurableBook.AnalysisResults)

		''' <summary>
		''' A DataTable is written through its own XML support, which carries its schema along with
		''' its rows, and it needs a non-empty TableName to be serialized.
		''' </summary>
		<DataMember(Name:="UniquePolicyImages", EmitDefaultValue:=False)>
		Private m_UniquePolicyImages As System.Data.DataTable

#Region "Public Properties"
		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property
		''' <summary>
		''' Both the getter and the setter pass the reference straight through, so callers must
		''' assign a collection before adding items to it.
		''' </summary>
		Public Property AnalysisResults As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.ConfigurableBook.AnalysisResults)
			Get
				Return m_AnalysisResults
			End Get
			Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.ConfigurableBook.AnalysisResults))
				m_AnalysisResults = value
			End Set
		End Property

		Public Property UniquePolicyImages As System.Data.DataTable
			Get
				Return m_UniquePolicyImages
			End Get
			Set(ByVal value As System.Data.DataTable)
				m_UniquePolicyImages = value
			End Set
		End Property

#End Region

#Region "Serialization"

		''' <summary>
		''' This hook has the same shape as the callbacks in the other contracts, but ResponseData
		''' has no string fields, so nothing is normalized before writing, after writing or after
		''' reading.
		''' </summary>
		<OnSerializing()>
		Friend Shadows Sub OnSerializingMethod(ByVal context As StreamingContext)
			'To reduce xml fat during serialization we should use OnSerializing for making strings null if white spaces in them.
			'This will skip xmlelement from getting generated during serialization.
			'This is to reduce size of serialized clob and array as well
		End Sub

		<OnSerialized()>
		Friend Shadows Sub OnSerializedMethod(ByVal context As StreamingContext)
			'To avoid nullref exceptions over web require fields are set to string.empty if found null after serialization.
		End Sub

		<OnDeserialized()>
		Friend Shadows Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

#End Region

	End Class

	''' <summary>
	''' Wrapper names here use a dotted form, ExtractPoliciesToRate.Request, not the run-together
	''' names of the billing contracts.
	''' </summary>
	<MessageContract(WrapperName:="ExtractPoliciesToRate.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="ExtractPoliciesToRate.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
