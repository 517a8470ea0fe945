' Holds one negotiation record for a claim feature. Each column field is tied to a
' ClaimNegotiation table column by its DataField attribute and to a named data-contract member by
' its DataMember attribute. Most setters hand the backing field, the new value and the property
' name to the base class's SetFieldValue; ResponseDate and LoginName are the two exceptions. The
' three serialization callbacks work on Comments and LoginName together. Blank text becomes
' Nothing just before writing, so it is left out, and becomes an empty string again after writing
' and after reading.
Namespace Objects.Claims.Feature
	''' <summary>
	''' The key is claimcontrol_id, claimant_num, claimfeature_num and claimnegotiation_num, written
	''' as one comma-separated string in a one-element array. DataFieldMissingAttribute also names
	''' claim_number and coverage_dscr in a single string; these are two of the three fields below
	''' whose DataField attribute has a second True argument.
	''' </summary>
	<System.Serializable(), System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.Feature.ClaimNegotiation)), System.Runtime.Serialization.DataContractAttribute([Name]:="ClaimNegotiation", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
	 Diamond.Common.Attributes.DataTableAttribute("connection_company", "ClaimNegotiation", "", New String() {"claimcontrol_id, claimant_num, claimfeature_num, claimnegotiation_num"}),
	 Diamond.Common.Attributes.DataFieldMissingAttribute(New String() {"claim_number,coverage_dscr"})>
	Public Class ClaimNegotiation
		Inherits Objects.InsObject

#Region " Public Enumerations "

#End Region

#Region " Internal/Protected Instance Fields "
		''' <summary>
		''' Has no DataField attribute, so it maps to no column and travels only in the data
		''' contract as the "Original" member; its type is this same class, which the KnownType
		''' attribute above also names.
		''' </summary>
		<System.Runtime.Serialization.DataMemberAttribute([Name]:="Original", [EmitDefaultValue]:=False)> Protected m_Original As ClaimNegotiation
		''' <summary>
		''' The first three key fields are Protected, unlike claimnegotiation_num and every other
		''' column field, so a derived class can assign them directly without going through
		''' SetFieldValue.
		''' </summary>
		<Diamond.Common.Attributes.DataField("claimcontrol_id")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ClaimControlId", [EmitDefaultValue]:=False)> Protected m_ClaimControlId As Integer
		<Diamond.Common.Attributes.DataField("claimant_num")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ClaimantNum", [EmitDefaultValue]:=False)> Protected m_ClaimantNum As Integer
		<Diamond.Common.Attributes.DataField("claimfeature_num")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ClaimFeatureNum", [EmitDefaultValue]:=False)> Protected m_ClaimFeatureNum As Integer
		<Diamond.Common.Attributes.DataField("claimnegotiation_num")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ClaimNegotiationNum", [EmitDefaultValue]:=False)> Private m_ClaimNegotiationNum As Integer
		<Diamond.Common.Attributes.DataField("claimnegotiationcontacttype_id")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ClaimNegotiationContactTypeId", [EmitDefaultValue]:=False)> Private m_ClaimNegotiationContactTypeId As Integer
		<Diamond.Common.Attributes.DataField("claimnegotiationlitigationtype_id")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ClaimNegotiationLitigationTypeId", [EmitDefaultValue]:=False)> Private m_ClaimNegotiationLitigationTypeId As Integer
		<Diamond.Common.Attributes.DataField("comments")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="Comments", [EmitDefaultValue]:=False)> Private m_Comments As String
		''' <summary>
		''' Because EmitDefaultValue is False, a date left at DateTime.MinValue is not written, and
		''' a reader that finds no element leaves the field at MinValue. Zero in the Integer and
		''' Decimal fields is handled the same way.
		''' </summary>
		<Diamond.Common.Attributes.DataField("date_due")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="DueDate", [EmitDefaultValue]:=False)> Private m_DueDate As DateTime
		<Diamond.Common.Attributes.DataField("date_received")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="DateReceived", [EmitDefaultValue]:=False)> Private m_DateReceived As DateTime
		<Diamond.Common.Attributes.DataField("detailstatuscode_id")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="DetailStatusCode", [EmitDefaultValue]:=False)> Private m_DetailStatusCode As Integer
		<Diamond.Common.Attributes.DataField("general_amount")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="Generals", [EmitDefaultValue]:=False)> Private m_Generals As Decimal
		<Diamond.Common.Attributes.DataField("lost_wages_amount")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="LostWages", [EmitDefaultValue]:=False)> Private m_LostWages As Decimal
		<Diamond.Common.Attributes.DataField("specials_amount")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="Specials", [EmitDefaultValue]:=False)> Private m_Specials As Decimal
		''' <summary>
		''' Stored as its own total_amount column. Nothing in this class adds Generals, LostWages
		''' and Specials to produce it, so changing any of those three leaves this value as it was.
		''' </summary>
		<Diamond.Common.Attributes.DataField("total_amount")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="TotalAmount", [EmitDefaultValue]:=False)> Private m_TotalAmount As Decimal
		<Diamond.Common.Attributes.DataField("users_id")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="UsersId", [EmitDefaultValue]:=False)> Private m_UsersId As Integer
		<Diamond.Common.Attributes.DataField("added_date")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="SystemDate", [EmitDefaultValue]:=False)> Private m_SystemDate As DateTime
		''' <summary>
		''' Has no DataField attribute, so no column fills it on load; SetLoginName is the only
		''' writer in this class.
		''' </summary>
		<System.Runtime.Serialization.DataMemberAttribute([Name]:="LoginName", [EmitDefaultValue]:=False)> Private m_LoginName As String	'computed field only, not read from db
		<Diamond.Common.Attributes.DataField("response_date")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ResponseDate", [EmitDefaultValue]:=False)> Private m_ResponseDate As DateTime
		<Diamond.Common.Attributes.DataField("claim_number", True)> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ClaimNumber", [EmitDefaultValue]:=False)> Private m_ClaimNumber As String
		<Diamond.Common.Attributes.DataField("coverage_dscr", True)> <System.Runtime.Serialization.DataMemberAttribute([Name]:="CoverageDescription", [EmitDefaultValue]:=False)> Private m_CoverageDescription As String
		''' <summary>
		''' Carries the True flag but is not listed in DataFieldMissingAttribute. The serialization
		''' callbacks leave this field, ClaimNumber and CoverageDescription untouched, so an empty
		''' string here is still written out as an element.
		''' </summary>
		<Diamond.Common.Attributes.DataField("inside_adjuster_name", True)> <System.Runtime.Serialization.DataMemberAttribute([Name]:="InsideAdjusterName", [EmitDefaultValue]:=False)> Private m_InsideAdjusterName As String



#End Region
#Region " Public Properties "
		Public Property Original() As ClaimNegotiation
			Get
				Return m_Original
			End Get
			Set(ByVal value As ClaimNegotiation)
				' The property name is passed as a literal string, so renaming the property does
				' not change the text SetFieldValue receives.
				MyBase.SetFieldValue(m_Original, value, "Original")
			End Set
		End Property

		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
			End Set
		End Property

		Public Property ClaimantNum() As Integer
			Get
				Return m_ClaimantNum
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(m_ClaimantNum, value, "ClaimantNum")
			End Set
		End Property

		Public Property ClaimFeatureNum() As Integer
			Get
				Return m_ClaimFeatureNum
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum")
			End Set
		End Property

		Public Property ClaimNegotiationNum() As Integer
			Get
				Return m_ClaimNegotiationNum
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(m_ClaimNegotiationNum, value, "ClaimNegotiationNum")
			End Set
		End Property

		Public Property ClaimNegotiationContactTypeId() As Integer
			Get
				Return m_ClaimNegotiationContactTypeId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(m_ClaimNegotiationContactTypeId, value, "ClaimNegotiationContactTypeId")
			End Set
		End Property

		Public Property ClaimNegotiationLitigationTypeId() As Integer
			Get
				Return m_ClaimNegotiationLitigationTypeId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(m_ClaimNegotiationLitigationTypeId, value, "ClaimNegotiationLitigationTypeId")
			End Set
		End Property

		Public Property Comments() As String
			Get
				Return m_Comments
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(m_Comments, value, "Comments")
			End Set
		End Property

		Public Property DueDate() As DateTime
			Get
				Return m_DueDate
			End Get
			Set(ByVal value As DateTime)
				MyBase.SetFieldValue(m_DueDate, value, "DueDate")
			End Set
		End Property

		Public Property DateReceived() As DateTime
			Get
				Return m_DateReceived
			End Get
			Set(ByVal value As DateTime)
				MyBase.SetFieldValue(m_DateReceived, value, "DateReceived")
			End Set
		End Property

		Public Property DetailStatusCode() As Integer
			Get
				Return m_DetailStatusCode
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(m_DetailStatusCode, value, "DetailStatusCode")
			End Set
		End Property

		Public Property Generals() As Decimal
			Get
				Return m_Generals
			End Get
			Set(ByVal value As Decimal)
				MyBase.SetFieldValue(m_Generals, value, "Generals")
			End Set
		End Property

		Public Property LostWages() As Decimal
			Get
				Return m_LostWages
			End Get
			Set(ByVal value As Decimal)
				MyBase.SetFieldValue(m_LostWages, value, "LostWages")
			End Set
		End Property

		Public Property Specials() As Decimal
			Get
				Return m_Specials
			End Get
			Set(ByVal value As Decimal)
				MyBase.SetFieldValue(m_Specials, value, "Specials")
			End Set
		End Property

		Public Property TotalAmount() As Decimal
			Get
				Return m_TotalAmount
			End Get
			Set(ByVal value As Decimal)
				MyBase.SetFieldValue(m_TotalAmount, value, "TotalAmount")
			End Set
		End Property

		Public Property UsersId() As Integer
			Get
				Return m_UsersId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(m_UsersId, value, "UsersId")
			End Set
		End Property

		Public Property SystemDate() As DateTime
			Get
				Return m_SystemDate
			End Get
			Set(ByVal value As DateTime)
				MyBase.SetFieldValue(m_SystemDate, value, "SystemDate")
			End Set
		End Property

		''' <summary>
		''' No setter: the value arrives only through SetLoginName or deserialization, and the
		''' callbacks below turn a blank value into an empty string.
		''' </summary>
		Public ReadOnly Property LoginName() As String
			Get
				Return m_LoginName
			End Get
		End Property

		Public Property ResponseDate() As DateTime
			Get
				Return m_ResponseDate
			End Get
			Set(ByVal value As DateTime)
				' Unlike every other settable property here, this setter assigns the field
				' directly instead of calling SetFieldValue, so whatever the base class does in
				' that call is skipped for ResponseDate.
				m_ResponseDate = value
			End Set
		End Property

		Public Property ClaimNumber() As String
			Get
				Return m_ClaimNumber
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(m_ClaimNumber, value, "ClaimNumber")
			End Set
		End Property

		Public Property CoverageDescription() As String
			Get
				Return m_CoverageDescription
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(m_CoverageDescription, value, "CoverageDescription")
			End Set
		End Property

		Public Property InsideAdjusterName() As String
			Get
				Return m_InsideAdjusterName
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(m_InsideAdjusterName, value, "InsideAdjusterName")
			End Set
		End Property
#End Region

#Region " Public Methods "

#End Region

#Region " Internal Methods "

		''' <summary>
		''' Runs just before writing. A null, empty or whitespace-only value becomes Nothing, the
		''' string default, which EmitDefaultValue False then leaves out. Example: Comments = "   "
		''' produces no Comments element at all.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(m_Comments) Then m_Comments = Nothing
			If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
		End Sub

		''' <summary>
		''' Runs after writing and puts an empty string back where OnSerializingMethod left Nothing.
		''' Whitespace-only text therefore comes back as "" rather than its original value, so
		''' serializing the object changes it.
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(m_Comments) Then m_Comments = String.Empty
			If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = String.Empty
		End Sub

		''' <summary>
		''' After reading, a member that was absent (still Nothing) or blank becomes an empty
		''' string, which matches the state OnSerializedMethod leaves on the writing side.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(m_Comments) Then m_Comments = String.Empty
			If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = String.Empty
		End Sub
#End Region

#Region " Public Sub New "

#End Region

#Region " Public Methods "
		''' <summary>
		''' Assigns the field directly, bypassing SetFieldValue. Nothing passed in is stored as
		''' given until a serialization callback turns it into an empty string.
		''' </summary>
		Public Sub SetLoginName(ByVal loginName As String)

			m_LoginName = loginName
		End Sub

#End Region

	End Class
End Namespace
