' Defines two data-contract objects for negotiation groups. NegotiationGroup is a group record
' with a status, a description and a minimum and maximum cap. NegotiationGroupPolicy is one
' policy's row in a group, with its original, target, capped and uncapped premiums, a rate cap
' factor, and flags plus a validation object that have no DataField column. Both derive from
' InsTableObject and send most setters through the inherited SetFieldValue. Both use the same hook
' pattern: blank strings become Nothing before serializing so that EmitDefaultValue omits them,
' and are reset to String.Empty after serializing and after deserializing.
Imports Diamond.Common.Attributes

Namespace Objects.Administration

	''' <summary>
	''' AdministrationNegotiationGroup - BO
	''' </summary> 
	<Serializable(), Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="AdministrationNegotiationGroup"), DataLoader("Connection_Company", "NegotiationGroup"), DataTable("Connection_Company", "NegotiationGroup", "negotiationgroup_id", New String() {"negotiationgroup_id"}), DebuggerDisplay("{DebuggerDisplayValue,nq}")>
	Public Class NegotiationGroup
		Inherits InsTableObject

		''' <summary>
		''' Only calls the base constructor. The fields start at 0 and Nothing, so Description stays
		''' Nothing until it is set or until a serialization pass turns it into String.Empty.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

#Region " Data Members "

		<DataField("negotiationgroup_id"), Runtime.Serialization.DataMember(Name:="NegotiationGroupId", EmitDefaultValue:=False)>
		Protected m_NegotiationGroupId As Int32

		<DataField("statuscode_id"), Runtime.Serialization.DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)>
		Protected m_StatusCodeId As Int32

		''' <summary>
		''' In this class, only dscr passes True as the second DataField argument, and only
		''' Description is normalised by the serialization hooks.
		''' </summary>
		<DataField("dscr", True), Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)>
		Protected m_Description As String

		''' <summary>
		''' MinCap and MaxCap are stored exactly as given. No setter or hook checks that MinCap is
		''' at most MaxCap, and a cap of 0 is not emitted because of EmitDefaultValue.
		''' </summary>
		<DataField("min_cap"), Runtime.Serialization.DataMember(Name:="MinCap", EmitDefaultValue:=False)>
		Protected m_MinCap As Decimal

		<DataField("max_cap"), Runtime.Serialization.DataMember(Name:="MaxCap", EmitDefaultValue:=False)>
		Protected m_MaxCap As Decimal

#End Region

#Region " Properties "

		Public Property NegotiationGroupId() As Int32
			Get
				Return m_NegotiationGroupId
			End Get
			Set(value As Int32)
				SetFieldValue(m_NegotiationGroupId, value, "NegotiationGroupId")
			End Set
		End Property

		Public Property StatusCodeId() As Int32
			Get
				Return m_StatusCodeId
			End Get
			Set(value As Int32)
				SetFieldValue(m_StatusCodeId, value, "StatusCodeId")
			End Set
		End Property

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(value As String)
				SetFieldValue(m_Description, value, "Description")
			End Set
		End Property

		Public Property MinCap() As Decimal
			Get
				Return m_MinCap
			End Get
			Set(value As Decimal)
				SetFieldValue(m_MinCap, value, "MinCap")
			End Set
		End Property

		Public Property MaxCap() As Decimal
			Get
				Return m_MaxCap
			End Get
			Set(value As Decimal)
				SetFieldValue(m_MaxCap, value, "MaxCap")
			End Set
		End Property

#End Region

#Region " Serialization Methods "

		''' <summary>
		''' Applies the same blank-to-Nothing step used elsewhere, but only to Description. The ids
		''' and caps need no such step, because EmitDefaultValue already skips them when they are 0.
		''' </summary>
		<Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(m_Description) Then
				m_Description = Nothing
			End If
		End Sub

		<Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If
		End Sub

		''' <summary>
		''' A Description the sender omitted arrives as Nothing, and this hook makes it
		''' String.Empty.
		''' </summary>
		<Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If
		End Sub

#End Region

	End Class

	''' <summary>
	''' One policy in a negotiation group, with its premiums. Like NegotiationGroup, it is a data
	''' contract, but it has no DataTable attribute.
	''' </summary>
	<Serializable(), Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="NegotiationGroupPolicy")>
	Public Class NegotiationGroupPolicy
		Inherits InsTableObject

#Region "Data Member"


		''' <summary>
		''' Maps the same negotiationgroup_id column and uses the same NegotiationGroupId DataMember
		''' name as NegotiationGroup's id field.
		''' </summary>
		<DataField("negotiationgroup_id", True), Runtime.Serialization.DataMember(Name:="NegotiationGroupId", EmitDefaultValue:=False)>
		Protected m_NegotiationGroupId As Int32

		<DataField("policy_id", True), Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Int32

		<DataField("policyimage_num", True), Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Int32

		<DataField("users_id", True), Runtime.Serialization.DataMember(Name:="UsersID", EmitDefaultValue:=False)>
		Private m_UsersID As Int32

		''' <summary>
		''' UserName and PolicyNumber start as String.Empty rather than Nothing. The hooks normalise
		''' PolicyNumber but not UserName, so an empty UserName is written out as an empty string
		''' instead of being omitted, and an omitted one is not reset after deserializing.
		''' </summary>
		<DataField("login_name", True), Runtime.Serialization.DataMember(Name:="UserName", EmitDefaultValue:=False)>
		Protected m_UserName As String = String.Empty

		<DataField("policy", True), Runtime.Serialization.DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
		Protected m_PolicyNumber As String = String.Empty

		<DataField("agency_name", True), Runtime.Serialization.DataMember(Name:="AgencyName", EmitDefaultValue:=False)>
		Protected m_AgencyName As String

		<DataField("insured_name", True), Runtime.Serialization.DataMember(Name:="InsuredName", EmitDefaultValue:=False)>
		Protected m_InsuredName As String

		<DataField("eff_date"), Runtime.Serialization.DataMember(Name:="EffDate", EmitDefaultValue:=False)>
		Protected m_EffDate As InsDateTime

		<DataField("transactiontype", True), Runtime.Serialization.DataMember(Name:="TransactionType", EmitDefaultValue:=False)>
		Protected m_TransactionType As String

		<DataField("policystatuscode", True), Runtime.Serialization.DataMember(Name:="PolicyStatusCode", EmitDefaultValue:=False)>
		Protected m_PolicyStatusCode As String

		''' <summary>
		''' The five amounts are independent stored values; the RateCapFactor member maps to the
		''' capping_factor column. Nothing here derives CappedPremium or UnCappedPremium from
		''' OriginalPremium, TargetPremium or RateCapFactor, so setting one leaves the others
		''' unchanged.
		''' </summary>
		<DataField("original_premium", True), Runtime.Serialization.DataMember(Name:="OriginalPremium", EmitDefaultValue:=False)>
		Protected m_OriginalPremium As Decimal

		<DataField("target_premium", True), Runtime.Serialization.DataMember(Name:="TargetPremium", EmitDefaultValue:=False)>
		Protected m_TargetPremium As Decimal

		<DataField("capping_factor", True), Runtime.Serialization.DataMember(Name:="RateCapFactor", EmitDefaultValue:=False)>
		Protected m_RateCapFactor As Decimal

		<DataField("capped_premium", True), Runtime.Serialization.DataMember(Name:="CappedPremium", EmitDefaultValue:=False)>
		Protected m_CappedPremium As Decimal

		<DataField("uncapped_premium", True), Runtime.Serialization.DataMember(Name:="UnCappedPremium", EmitDefaultValue:=False)>
		Protected m_UnCappedPremium As Decimal

		''' <summary>
		''' Successful, Selected, DiamondValidation and UseNegotiationFactor have a DataMember
		''' attribute but no DataField, so they travel with the contract without naming a column.
		''' With EmitDefaultValue False, a flag that is False is simply left out.
		''' </summary>
		<Runtime.Serialization.DataMember(Name:="Successful", EmitDefaultValue:=False)>
		Private m_Successful As Boolean

		<Runtime.Serialization.DataMember(Name:="Selected", EmitDefaultValue:=False)>
		Private m_Selected As Boolean

		<Runtime.Serialization.DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
		Protected m_DiamondValidation As DiamondValidation

		<Runtime.Serialization.DataMember(Name:="UseNegotiationFactor", EmitDefaultValue:=False)>
		Private m_UseNegotiationFactor As Boolean

#End Region

#Region "Properties"

		Public Property NegotiationGroupId() As Int32
			Get
				Return m_NegotiationGroupId
			End Get
			Set(value As Int32)
				SetFieldValue(m_NegotiationGroupId, value, "NegotiationGroupId")
			End Set
		End Property
		Public Property PolicyId() As Int32
			Get
				Return m_PolicyId
			End Get
			Set(value As Int32)
				' PolicyId, PolicyImageNum, UsersID, Successful, Selected and UseNegotiationFactor
				' assign their field directly instead of calling SetFieldValue. Changing them
				' therefore skips whatever that base method does for the other properties.
				m_PolicyId = value
			End Set
		End Property

		Public Property PolicyImageNum() As Int32
			Get
				Return m_PolicyImageNum
			End Get
			Set(value As Int32)
				m_PolicyImageNum = value
			End Set
		End Property

		Public Property UsersID() As Int32
			Get
				Return m_UsersID
			End Get
			Set(value As Int32)
				m_UsersID = value
			End Set
		End Property

		Public Property UserName() As String
			Get
				Return m_UserName
			End Get
			Set(value As String)
				SetFieldValue(m_UserName, value, "UserName")
			End Set
		End Property

		Public Property PolicyNumber() As String
			Get
				Return m_PolicyNumber
			End Get
			Set(value As String)
				SetFieldValue(m_PolicyNumber, value, "PolicyNumber")
			End Set
		End Property

		Public Property AgencyName() As String
			Get
				Return m_AgencyName
			End Get
			Set(value As String)
				SetFieldValue(m_AgencyName, value, "AgencyName")
			End Set
		End Property

		Public Property InsuredName() As String
			Get
				Return m_InsuredName
			End Get
			Set(value As String)
				SetFieldValue(m_InsuredName, value, "InsuredName")
			End Set
		End Property

		Public Property EffDate() As InsDateTime
			Get
				Return m_EffDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_EffDate, value, "EffDate")
			End Set
		End Property

		Public Property TransactionType() As String
			Get
				Return m_TransactionType
			End Get
			Set(value As String)
				SetFieldValue(m_TransactionType, value, "TransactionType")
			End Set
		End Property

		Public Property PolicyStatusCode() As String
			Get
				Return m_PolicyStatusCode
			End Get
			Set(value As String)
				SetFieldValue(m_PolicyStatusCode, value, "PolicyStatusCode")
			End Set
		End Property

		Public Property OriginalPremium() As Decimal
			Get
				Return m_OriginalPremium
			End Get
			Set(value As Decimal)
				SetFieldValue(m_OriginalPremium, value, "OriginalPremium")
			End Set
		End Property

		Public Property TargetPremium() As Decimal
			Get
				Return m_TargetPremium
			End Get
			Set(value As Decimal)
				SetFieldValue(m_TargetPremium, value, "TargetPremium")
			End Set
		End Property

		Public Property RateCapFactor() As Decimal
			Get
				Return m_RateCapFactor
			End Get
			Set(value As Decimal)
				SetFieldValue(m_RateCapFactor, value, "RateCapFactor")
			End Set
		End Property

		Public Property CappedPremium() As Decimal
			Get
				Return m_CappedPremium
			End Get
			Set(value As Decimal)
				SetFieldValue(m_CappedPremium, value, "CappedPremium")
			End Set
		End Property

		Public Property UnCappedPremium() As Decimal
			Get
				Return m_UnCappedPremium
			End Get
			Set(value As Decimal)
				SetFieldValue(m_UnCappedPremium, value, "UnCappedPremium")
			End Set
		End Property

		Public Property Successful() As Boolean
			Get
				Return m_Successful
			End Get
			Set(value As Boolean)
				m_Successful = value
			End Set
		End Property

		Public Property Selected() As Boolean
			Get
				Return m_Selected
			End Get
			Set(value As Boolean)
				m_Selected = value
			End Set
		End Property

		Public Property DiamondValidation() As DiamondValidation
			Get
				' The instance is created on first read, so the getter never returns Nothing. If
				' the property is never read, the field stays Nothing and is omitted when the
				' object is serialized; a receiver that got no DiamondValidation member creates a
				' new one on its first read.
				If m_DiamondValidation Is Nothing Then
					m_DiamondValidation = New DiamondValidation
				End If
				Return m_DiamondValidation
			End Get
			Protected Friend Set
				SetFieldValue(m_DiamondValidation, Value, "DiamondValidation")
			End Set
		End Property

		Public Property UseNegotiationFactor() As Boolean
			Get
				Return m_UseNegotiationFactor
			End Get
			Set(value As Boolean)
				m_UseNegotiationFactor = value
			End Set
		End Property

#End Region

#Region " Serialization Methods "

		''' <summary>
		''' Sets the five descriptive strings to Nothing when blank so that EmitDefaultValue omits
		''' them; UserName is left alone.
		''' </summary>
		<Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

			If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
				m_PolicyNumber = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_AgencyName) Then
				m_AgencyName = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_InsuredName) Then
				m_InsuredName = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_TransactionType) Then
				m_TransactionType = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_PolicyStatusCode) Then
				m_PolicyStatusCode = Nothing
			End If

			' EffDate uses InsDateTime's own IsEmpty and SetToNothing instead of a null check.
			' OnSerializedMethod and OnDeserializedMethod reverse this with IsNothing and
			' SetToEmpty.
			If m_EffDate.IsEmpty Then
				m_EffDate.SetToNothing()
			End If
		End Sub

		''' <summary>
		''' Undoes the step above on the sender's copy after writing: each string left Nothing
		''' becomes String.Empty, and EffDate returns from its Nothing state to empty. A
		''' TransactionType of " " therefore ends as "", not as its original whitespace.
		''' </summary>
		<Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)

			If m_PolicyNumber Is Nothing Then
				m_PolicyNumber = String.Empty
			End If

			If m_AgencyName Is Nothing Then
				m_AgencyName = String.Empty
			End If

			If m_InsuredName Is Nothing Then
				m_InsuredName = String.Empty
			End If

			If m_TransactionType Is Nothing Then
				m_TransactionType = String.Empty
			End If

			If m_PolicyStatusCode Is Nothing Then
				m_PolicyStatusCode = String.Empty
			End If

			If m_EffDate.IsNothing Then
				m_EffDate.SetToEmpty()
			End If
		End Sub

		''' <summary>
		''' Does for the receiver what OnSerializedMethod does for the sender. Members that were
		''' omitted become String.Empty, and an EffDate in its Nothing state is set to empty, so
		''' both ends hold matching values.
		''' </summary>
		<Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)

			If m_PolicyNumber Is Nothing Then
				m_PolicyNumber = String.Empty
			End If

			If m_AgencyName Is Nothing Then
				m_AgencyName = String.Empty
			End If

			If m_InsuredName Is Nothing Then
				m_InsuredName = String.Empty
			End If

			If m_TransactionType Is Nothing Then
				m_TransactionType = String.Empty
			End If

			If m_PolicyStatusCode Is Nothing Then
				m_PolicyStatusCode = String.Empty
			End If

			If m_EffDate.IsNothing Then
				m_EffDate.SetToEmpty()
			End If
		End Sub

#End Region

	End Class

End Namespace
