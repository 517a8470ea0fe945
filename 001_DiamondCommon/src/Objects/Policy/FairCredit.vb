' Holds a credit data record for a policy. It has three report groups (Mvr, Clue and Credit), each
' made of a Boolean flag, an agency type id and a reference number, plus an issue status, an FCRA
' flag and product type, an ordered date, and a collection of CreditFactor items. Every setter
' goes through SetFieldValue with its property name. The Children property registers CreditFactors
' by name with getter and setter delegates. Before writing, the serialization callbacks turn blank
' reference numbers into Nothing and an empty OrderedDate into its Nothing state. After writing or
' reading, they restore String.Empty and an empty date.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Interfaces
Imports Ralrolor.Common.Interfaces

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Logging
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Policy.Activity_Log

Namespace Objects.Policy

	''' <summary>
	''' contains information about credit data.
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
	<DataTable("Connection_Company", "FairCredit", "", New String() {"policy_id", "policyimage_num", "faircredit_num"})> _
	<KnownType(GetType(CreditFactor))> _
	Partial Public Class FairCredit
		Inherits InsPolicyDetailTableObject

#Region " Data Elements "
		''' <summary>
		''' The KnownType attribute on the class lets the data-contract serializer accept
		''' CreditFactor instances when it reads and writes the CreditFactors collection.
		''' </summary>
		<DataField("faircredit_num")> <DataMember(Name:="FairCreditNum", EmitDefaultValue:=False)> Protected m_FairCreditNum As IdValue
		<DataField("issuestatus_id")> <DataMember(Name:="IssueStatusId", EmitDefaultValue:=False)> Protected m_IssueStatusId As Integer
		''' <summary>
		''' Each False Boolean and zero integer in this block is omitted from the payload because of
		''' EmitDefaultValue:=False, and reads back as the same default.
		''' </summary>
		<DataField("mvr")> <DataMember(Name:="Mvr", EmitDefaultValue:=False)> Protected m_Mvr As Boolean
		<DataField("mvr_reportagencytype_id")> <DataMember(Name:="MvrReportAgencyTypeId", EmitDefaultValue:=False)> Protected m_MvrReportAgencyTypeId As Integer
		<DataField("mvrrefnumber")> <DataMember(Name:="MvrRefNumber", EmitDefaultValue:=False)> Protected m_MvrRefNumber As String
		<DataField("clue")> <DataMember(Name:="Clue", EmitDefaultValue:=False)> Protected m_Clue As Boolean
		<DataField("clue_reportagencytype_id")> <DataMember(Name:="ClueReportAgencyTypeId", EmitDefaultValue:=False)> Protected m_ClueReportAgencyTypeId As Integer
		<DataField("cluerefnumber")> <DataMember(Name:="ClueRefNumber", EmitDefaultValue:=False)> Protected m_ClueRefNumber As String
		<DataField("credit")> <DataMember(Name:="Credit", EmitDefaultValue:=False)> Protected m_Credit As Boolean
		<DataField("credit_reportagencytype_id")> <DataMember(Name:="CreditReportAgencyTypeId", EmitDefaultValue:=False)> Protected m_CreditReportAgencyTypeId As Integer
		<DataField("creditrefnumber")> <DataMember(Name:="CreditRefNumber", EmitDefaultValue:=False)> Protected m_CreditRefNumber As String
		<DataField("fcra_flag")> <DataMember(Name:="FcraFlag", EmitDefaultValue:=False)> Protected m_FcraFlag As Boolean
		<DataField("ordered_date")> <DataMember(Name:="OrderedDate", EmitDefaultValue:=False)> Protected m_OrderedDate As InsDateTime
		<DataField("fcraproductstype_id")> <DataMember(Name:="FCRAProductsTypeId", EmitDefaultValue:=False)> Protected m_FCRAProductsTypeId As Integer

		''' <summary>
		''' This field is marked NonSerialized and built lazily, so it is Nothing after
		''' deserialization and the Children getter rebuilds it on first use.
		''' </summary>
		<NonSerialized()> Private m_Children As Children(Of FairCredit)
		<DataMember(Name:="CreditFactors", EmitDefaultValue:=False)>
		Protected m_CreditFactors As InsCollection(Of CreditFactor)

#End Region

#Region " Constructors "

		''' <summary>
		''' Instantiates a new FairCredit object.
		''' </summary>
		Public Sub New()
			MyBase.New()
			Me.m_MvrRefNumber = String.Empty
			Me.m_ClueRefNumber = String.Empty
			Me.m_CreditRefNumber = String.Empty
			' The collection is created empty here; an empty but non-null collection is still
			' written, since EmitDefaultValue:=False drops only Nothing.
			m_CreditFactors = New InsCollection(Of CreditFactor)
		End Sub

#End Region

#Region " Public Properties "

		Public Property FairCreditNum() As IdValue
			Get
				'lazy initialized under get to avoid serializing out an unused object,
				If (m_FairCreditNum Is Nothing) Then
					'but we need a new one if serialization didn't populate it
					m_FairCreditNum = New IdValue
				End If
				Return m_FairCreditNum
			End Get
			Set(ByVal value As IdValue)
				SetFieldValue(Of IdValue)(m_FairCreditNum, value, "FairCreditNum")
			End Set
		End Property

		Public Property IssueStatusId() As Integer
			Get
				Return m_IssueStatusId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_IssueStatusId, value, "IssueStatusId")
			End Set
		End Property

		Public Property Mvr() As Boolean
			Get
				Return m_Mvr
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_Mvr, value, "Mvr")
			End Set
		End Property

		Public Property MvrReportAgencyTypeId() As Integer
			Get
				Return m_MvrReportAgencyTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_MvrReportAgencyTypeId, value, "MvrReportAgencyTypeId")
			End Set
		End Property

		Public Property MvrRefNumber() As String
			Get
				Return m_MvrRefNumber
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_MvrRefNumber, value, "MvrRefNumber")
			End Set
		End Property

		Public Property Clue() As Boolean
			Get
				Return m_Clue
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_Clue, value, "Clue")
			End Set
		End Property

		Public Property ClueReportAgencyTypeId() As Integer
			Get
				Return m_ClueReportAgencyTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_ClueReportAgencyTypeId, value, "ClueReportAgencyTypeId")
			End Set
		End Property

		Public Property ClueRefNumber() As String
			Get
				Return m_ClueRefNumber
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_ClueRefNumber, value, "ClueRefNumber")
			End Set
		End Property

		Public Property Credit() As Boolean
			Get
				Return m_Credit
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_Credit, value, "Credit")
			End Set
		End Property

		Public Property CreditReportAgencyTypeId() As Integer
			Get
				Return m_CreditReportAgencyTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_CreditReportAgencyTypeId, value, "CreditReportAgencyTypeId")
			End Set
		End Property

		Public Property CreditRefNumber() As String
			Get
				Return m_CreditRefNumber
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_CreditRefNumber, value, "CreditRefNumber")
			End Set
		End Property

		Public Overrides ReadOnly Property Children As Children
			Get
				If (Me.m_Children Is Nothing) Then
					' This is built once per instance: it wraps the base class's Children and adds
					' CreditFactors under that name with lambdas that read and assign the
					' property, and later calls return the same object.
					Me.m_Children = New Children(Of FairCredit)(MyBase.Children)
					Me.m_Children.Add(Of InsCollection(Of CreditFactor))("CreditFactors", Function(s) s.CreditFactors, Sub(s, v) s.CreditFactors = v)
				End If
				Return Me.m_Children
			End Get
		End Property

		Public Property CreditFactors As InsCollection(Of CreditFactor)
			Get
				Return m_CreditFactors
			End Get
			Set(ByVal value As InsCollection(Of CreditFactor))
				' This call passes a fourth argument, False, to SetFieldValue; no other setter in
				' this class does that.
				SetFieldValue(Of InsCollection(Of CreditFactor))(m_CreditFactors, value, "CreditFactors", False)
			End Set
		End Property

		Public Property FcraFlag() As Boolean
			Get
				Return m_FcraFlag
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_FcraFlag, value, "FcraFlag")
			End Set
		End Property

		''' <summary>
		''' OrderedDate is read and written without lazy creation or Nothing checks; within this
		''' class its empty and Nothing states are switched only by the serialization callbacks.
		''' </summary>
		Public Property OrderedDate As InsDateTime
			Get
				Return m_OrderedDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(Of InsDateTime)(m_OrderedDate, value, "OrderedDate")
			End Set
		End Property

		Public Property FCRAProductsTypeId() As Integer
			Get
				Return m_FCRAProductsTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_FCRAProductsTypeId, value, "FCRAProductsTypeId")
			End Set
		End Property

#End Region

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' For example, MvrRefNumber = " " becomes Nothing and is left out of the payload,
			' while ClueRefNumber = "A1" is written as is; after serializing, the first reads back
			' as String.Empty.
			If String.IsNullOrWhiteSpace(Me.m_MvrRefNumber) Then
				Me.m_MvrRefNumber = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_ClueRefNumber) Then
				Me.m_ClueRefNumber = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_CreditRefNumber) Then
				Me.m_CreditRefNumber = Nothing
			End If
			' OrderedDate is not a string, so it uses its own IsEmpty/SetToNothing pair, which
			' OnSerializedMethod and OnDeserializedMethod reverse with IsNothing/SetToEmpty.
			If Me.m_OrderedDate.IsEmpty() Then
				Me.m_OrderedDate.SetToNothing()
			End If
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If Me.m_MvrRefNumber Is Nothing Then
				Me.m_MvrRefNumber = String.Empty
			End If
			If Me.m_ClueRefNumber Is Nothing Then
				Me.m_ClueRefNumber = String.Empty
			End If
			If Me.m_CreditRefNumber Is Nothing Then
				Me.m_CreditRefNumber = String.Empty
			End If
			If Me.m_OrderedDate.IsNothing() Then
				Me.m_OrderedDate.SetToEmpty()
			End If
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' The deserializer skips the constructor, so any reference number missing from the
			' payload arrives as Nothing and is reset to String.Empty here, matching a freshly
			' constructed object.
			If Me.m_MvrRefNumber Is Nothing Then
				Me.m_MvrRefNumber = String.Empty
			End If
			If Me.m_ClueRefNumber Is Nothing Then
				Me.m_ClueRefNumber = String.Empty
			End If
			If Me.m_CreditRefNumber Is Nothing Then
				Me.m_CreditRefNumber = String.Empty
			End If
			If Me.m_OrderedDate.IsNothing() Then
				Me.m_OrderedDate.SetToEmpty()
			End If
		End Sub
	End Class

End Namespace
