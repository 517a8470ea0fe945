' Defines the PositivePayExport messages. The request identifies a bank account, a date range,
' optional collections of checks and check info, and an end-of-day flag, and the response returns
' the export as a single string. Request and Response wrap these data classes through the generic
' message bases. The response's serialization callbacks keep ExportString non-null in memory while
' leaving a blank export out of the message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Diagnostics

Imports Diamond.Common.Enums.Checks
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks

Namespace CheckService.PositivePayExport

	''' <summary>
	''' The two KnownType attributes register the element types of ChecksArray and CheckInfoArray
	''' with the serializer.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Checks.Checks))>
	<KnownType(GetType(CheckInfo))>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="BankAccountId", EmitDefaultValue:=False)>
		Private m_BankAccountId As Integer

		''' <summary>
		''' StartDate and EndDate are passed through as given; nothing in this class compares them
		''' or requires StartDate to come before EndDate.
		''' </summary>
		<DataMember(Name:="StartDate", EmitDefaultValue:=False)>
		Private m_StartDate As InsDateTime

		<DataMember(Name:="EndDate", EmitDefaultValue:=False)>
		Private m_EndDate As InsDateTime

		''' <summary>
		''' Neither collection here is created lazily, so either property can return Nothing when it
		''' was never set or was omitted from the message.
		''' </summary>
		<DataMember(Name:="ChecksArray", EmitDefaultValue:=False)>
		Private m_ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)

		<DataMember(Name:="CheckInfoArray", EmitDefaultValue:=False)>
		Private m_CheckInfoArray As InsCollection(Of CheckInfo)

		''' <summary>
		''' False is the default and is not written; an absent flag reads as False.
		''' </summary>
		<DataMember(Name:="EndOfDay", EmitDefaultValue:=False)>
		Private m_EndOfDay As Boolean

		Public Property BankAccountId As Integer
			Get
				Return Me.m_BankAccountId
			End Get
			Set(value As Integer)
				Me.m_BankAccountId = value
			End Set
		End Property

		Public Property StartDate As InsDateTime
			Get
				Return Me.m_StartDate
			End Get
			Set(value As InsDateTime)
				Me.m_StartDate = value
			End Set
		End Property

		Public Property EndDate As InsDateTime
			Get
				Return Me.m_EndDate
			End Get
			Set(value As InsDateTime)
				Me.m_EndDate = value
			End Set
		End Property

		Public Property ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)
			Get
				Return Me.m_ChecksArray
			End Get
			Set(value As InsCollection(Of Diamond.Common.Objects.Checks.Checks))
				Me.m_ChecksArray = value
			End Set
		End Property

		Public Property CheckInfoArray As InsCollection(Of CheckInfo)
			Get
				Return Me.m_CheckInfoArray
			End Get
			Set(value As InsCollection(Of CheckInfo))
				Me.m_CheckInfoArray = value
			End Set
		End Property

		Public Property EndOfDay As Boolean
			Get
				Return Me.m_EndOfDay
			End Get
			Set(value As Boolean)
				Me.m_EndOfDay = value
			End Set
		End Property

		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)

		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

		End Sub

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="ExportString", EmitDefaultValue:=False)>
		Private m_ExportString As String = String.Empty

		Public Property ExportString As String
			Get
				Return Me.m_ExportString
			End Get
			Set(value As String)
				Me.m_ExportString = value
			End Set
		End Property

		''' <summary>
		''' Blank export text becomes Nothing so EmitDefaultValue drops the member; for example, an
		''' export made only of line breaks is sent as no element.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_ExportString) Then
				Me.m_ExportString = Nothing
			End If
		End Sub

		''' <summary>
		''' Puts String.Empty back after writing, so a blank export holds String.Empty afterwards,
		''' whatever whitespace it held before.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If Me.m_ExportString Is Nothing Then
				Me.m_ExportString = String.Empty
			End If
		End Sub

		''' <summary>
		''' Field initializers do not run on deserialization, so a missing ExportString arrives as
		''' Nothing and is normalised to String.Empty.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If Me.m_ExportString Is Nothing Then
				Me.m_ExportString = String.Empty
			End If
		End Sub

	End Class

	<MessageContract(WrapperName:="PositivePayExport.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="PositivePayExport.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
