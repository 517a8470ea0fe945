' Message contract for a payee search. The request names a claim and claimant, filters by payee
' status, query type and subtype, and carries a free-text QueryValue and a LatestVersion flag. The
' reply is a collection of DataItem objects from the LoadPayeeList namespace. The request's
' callbacks keep a blank QueryValue out of the message and restore a non-null string on both
' sides. Once a request has been written or read, code can treat QueryValue as never Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims

Namespace ClaimsService.QueryPayeeList
	<DataContract()> Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Int32
		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Private m_ClaimantNum As Int32
		''' <summary>
		''' Enum members whose underlying value is zero are omitted like other defaults, so a zero
		''' status or query type looks the same as one not supplied.
		''' </summary>
		<DataMember(Name:="ClaimPayeeStatusId", EmitDefaultValue:=False)> Private m_ClaimPayeeStatusId As Enums.Claims.ClaimPayeeStatus
		<DataMember(Name:="ClaimPayeeQueryTypeId", EmitDefaultValue:=False)> Private m_ClaimPayeeQueryTypeId As Enums.Claims.ClaimPayeeQueryType
		<DataMember(Name:="ClaimPayeeSubTypeId", EmitDefaultValue:=False)> Private m_ClaimPayeeSubTypeId As Int32
		<DataMember(Name:="QueryValue", EmitDefaultValue:=False)> Private m_QueryValue As String
		''' <summary>
		''' A False flag is never written; only True travels.
		''' </summary>
		<DataMember(Name:="LatestVersion", EmitDefaultValue:=False)> Private m_LatestVersion As Boolean


		Public Property ClaimControlId() As Int32
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal Value As Int32)
				m_ClaimControlId = Value
			End Set
		End Property

		Public Property ClaimantNum() As Int32
			Get
				Return m_ClaimantNum
			End Get
			Set(ByVal Value As Int32)
				m_ClaimantNum = Value
			End Set
		End Property

		Public Property ClaimPayeeStatusId() As Enums.Claims.ClaimPayeeStatus
			Get
				Return m_ClaimPayeeStatusId
			End Get
			Set(ByVal Value As Enums.Claims.ClaimPayeeStatus)
				m_ClaimPayeeStatusId = Value
			End Set
		End Property

		Public Property ClaimPayeeQueryTypeId() As Enums.Claims.ClaimPayeeQueryType
			Get
				Return m_ClaimPayeeQueryTypeId
			End Get
			Set(ByVal Value As Enums.Claims.ClaimPayeeQueryType)
				m_ClaimPayeeQueryTypeId = Value
			End Set
		End Property
		Public Property ClaimPayeeSubTypeId() As Int32
			Get
				Return m_ClaimPayeeSubTypeId
			End Get
			Set(ByVal Value As Int32)
				m_ClaimPayeeSubTypeId = Value
			End Set
		End Property

		Public Property QueryValue() As String
			Get
				Return m_QueryValue
			End Get
			Set(ByVal Value As String)
				m_QueryValue = Value
			End Set
		End Property

		Public Property LatestVersion() As Boolean
			Get
				Return m_LatestVersion
			End Get
			Set(ByVal Value As Boolean)
				m_LatestVersion = Value
			End Set
		End Property

#Region " Data Serialization Methods "
		''' <summary>
		''' Runs just before writing. A Nothing, empty or whitespace-only value becomes Nothing,
		''' which EmitDefaultValue False then leaves out of the message entirely.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Converts value so that it does not break Reporting Services
			If String.IsNullOrWhiteSpace(m_QueryValue) Then m_QueryValue = Nothing
		End Sub
		''' <summary>
		''' Runs after writing and does not keep the original text. For example, a value of three
		''' spaces is set to Nothing before writing and comes back here as an empty string, not as
		''' the spaces.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Converts value back in case the request object is reused
			If m_QueryValue Is Nothing Then m_QueryValue = String.Empty
		End Sub
		''' <summary>
		''' When the member was absent, the field is still Nothing after reading. This step turns an
		''' omitted or blank QueryValue into an empty string on the receiving side, while non-blank
		''' text passes through unchanged.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' Converts value to work with db sproc
			If m_QueryValue Is Nothing Then m_QueryValue = String.Empty
		End Sub
#End Region

	End Class
	<DataContract, _
	KnownType(GetType(Diamond.Common.Services.Messages.ClaimsService.LoadPayeeList.DataItem)), _
	KnownType(GetType(Diamond.Common.Services.Messages.ClaimsService.LoadPayeeList.DataItem))> _
	Public Class ResponseData
		Inherits ResponseDataBase
		<DataMember(Name:="DataItems", EmitDefaultValue:=False)> Private m_DataItems As InsCollection(Of Diamond.Common.Services.Messages.ClaimsService.LoadPayeeList.DataItem)

		Public Property DataItems() As InsCollection(Of Diamond.Common.Services.Messages.ClaimsService.LoadPayeeList.DataItem)
			Get
				' Created on first read, so a reply with no matches yields an empty collection
				' instead of Nothing.
				If m_DataItems Is Nothing Then m_DataItems = New InsCollection(Of Diamond.Common.Services.Messages.ClaimsService.LoadPayeeList.DataItem)
				Return m_DataItems
			End Get
			Set(ByVal Value As InsCollection(Of Diamond.Common.Services.Messages.ClaimsService.LoadPayeeList.DataItem))
				m_DataItems = Value
			End Set
		End Property

#Region " Data Serialization Methods "
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub
#End Region
	End Class
	<MessageContract(WrapperName:="QueryPayeeList.Request")> Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	<MessageContract(WrapperName:="QueryPayeeList.Response")> Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
