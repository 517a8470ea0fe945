' Holds one PIP negotiation record for a claim feature. Each column field is tied to a
' ClaimPIPNegotiation table column through DataField and to a named data-contract member through
' DataMember. Every property setter routes the backing field, the new value and the property name
' through the base class's SetFieldValue. SetLoginName is a second way to set LoginName and writes
' the field directly. InsideAdjusterName, NameOfResponder and LoginName share one blank-text rule
' across the three serialization callbacks: Nothing just before writing, an empty string after
' writing and after reading.
Namespace Objects.Claims.Feature
	''' <summary>
	''' The key is claimcontrol_id, claimant_num, claimfeature_num and claimpipnegotiation_num,
	''' given as one comma-separated string in a one-element array. DataFieldMissingAttribute lists
	''' claim_number and coverage_dscr the same way.
	''' </summary>
	<System.Serializable(), System.Runtime.Serialization.DataContractAttribute([Name]:="ClaimPIPNegotiation", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
	 Diamond.Common.Attributes.DataTableAttribute("connection_company", "ClaimPIPNegotiation", "", New String() {"claimcontrol_id, claimant_num, claimfeature_num, claimpipnegotiation_num"}),
	 Diamond.Common.Attributes.DataFieldMissingAttribute(New String() {"claim_number,coverage_dscr"})>
	Public Class ClaimPIPNegotiation
		Inherits Objects.InsObject

#Region " Public Enumerations "

#End Region

#Region " Internal/Protected Instance Fields "

		''' <summary>
		''' The first three key fields are Protected while claimpipnegotiation_num and the rest are
		''' Private, so only these three can be assigned by a derived class without SetFieldValue.
		''' </summary>
		<Diamond.Common.Attributes.DataField("claimcontrol_id")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ClaimControlId", [EmitDefaultValue]:=False)> Protected m_ClaimControlId As Integer
		<Diamond.Common.Attributes.DataField("claimant_num")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ClaimantNum", [EmitDefaultValue]:=False)> Protected m_ClaimantNum As Integer
		<Diamond.Common.Attributes.DataField("claimfeature_num")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ClaimFeatureNum", [EmitDefaultValue]:=False)> Protected m_ClaimFeatureNum As Integer
		<Diamond.Common.Attributes.DataField("claimpipnegotiation_num")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ClaimPIPNegotiationNum", [EmitDefaultValue]:=False)> Private m_ClaimPIPNegotiationNum As Integer
		''' <summary>
		''' Kept apart from DueDate in its own adjusted_due_date column; nothing in this class
		''' derives one date from the other.
		''' </summary>
		<Diamond.Common.Attributes.DataField("adjusted_due_date")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="AdjustedDueDate", [EmitDefaultValue]:=False)> Private m_AdjustedDueDate As DateTime
		<Diamond.Common.Attributes.DataField("claimattorney_num")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ClaimAttorneyNum", [EmitDefaultValue]:=False)> Private m_ClaimAttorneyNum As Integer
		<Diamond.Common.Attributes.DataField("claimfirm_id")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ClaimFirmId", [EmitDefaultValue]:=False)> Private m_ClaimFirmId As Integer
		<Diamond.Common.Attributes.DataField("claimpipnegotiationtype_id")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ClaimPIPNegotiationTypeId", [EmitDefaultValue]:=False)> Private m_ClaimPIPNegotiationTypeId As Integer
		''' <summary>
		''' With EmitDefaultValue False, a date at DateTime.MinValue or an Integer at zero is left
		''' out when writing, and after reading it stays at that default.
		''' </summary>
		<Diamond.Common.Attributes.DataField("date_due")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="DueDate", [EmitDefaultValue]:=False)> Private m_DueDate As DateTime
		<Diamond.Common.Attributes.DataField("date_entered")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="DateEntered", [EmitDefaultValue]:=False)> Private m_DateEntered As DateTime
		''' <summary>
		''' Mapped to the date_of_response column. Unlike the ResponseDate of ClaimNegotiation, its
		''' setter goes through SetFieldValue.
		''' </summary>
		<Diamond.Common.Attributes.DataField("date_of_response")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ResponseDate", [EmitDefaultValue]:=False)> Private m_ResponseDate As DateTime
		<Diamond.Common.Attributes.DataField("date_received")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="DateReceived", [EmitDefaultValue]:=False)> Private m_DateReceived As DateTime
		<Diamond.Common.Attributes.DataField("detailstatuscode_id")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="DetailStatusCode", [EmitDefaultValue]:=False)> Private m_DetailStatusCode As Integer
		<Diamond.Common.Attributes.DataField("medicalprovider_id")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="MedicalProviderId", [EmitDefaultValue]:=False)> Private m_MedicalProviderId As Integer
		''' <summary>
		''' One of three fields whose DataField attribute has a second True argument. Unlike
		''' ClaimNumber and CoverageDescription, this one is also handled by the blank-text
		''' callbacks below.
		''' </summary>
		<Diamond.Common.Attributes.DataField("inside_adjuster_name", True)> <System.Runtime.Serialization.DataMemberAttribute([Name]:="InsideAdjusterName", [EmitDefaultValue]:=False)> Private m_InsideAdjusterName As String
		<Diamond.Common.Attributes.DataField("name_of_responder")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="NameOfResponder", [EmitDefaultValue]:=False)> Private m_NameOfResponder As String
		<Diamond.Common.Attributes.DataField("users_id")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="UsersId", [EmitDefaultValue]:=False)> Private m_UsersId As Integer
		''' <summary>
		''' Has no DataField attribute, so no column fills it on load. Both the LoginName setter and
		''' SetLoginName write it.
		''' </summary>
		<System.Runtime.Serialization.DataMemberAttribute([Name]:="LoginName", [EmitDefaultValue]:=False)> Private m_LoginName As String
		<Diamond.Common.Attributes.DataField("added_date")> <System.Runtime.Serialization.DataMemberAttribute([Name]:="SystemDate", [EmitDefaultValue]:=False)> Private m_SystemDate As DateTime
		''' <summary>
		''' ClaimNumber and CoverageDescription are the two columns named in
		''' DataFieldMissingAttribute. The callbacks do not touch them, so an empty string is still
		''' written as an element.
		''' </summary>
		<Diamond.Common.Attributes.DataField("claim_number", True)> <System.Runtime.Serialization.DataMemberAttribute([Name]:="ClaimNumber", [EmitDefaultValue]:=False)> Private m_ClaimNumber As String
		<Diamond.Common.Attributes.DataField("coverage_dscr", True)> <System.Runtime.Serialization.DataMemberAttribute([Name]:="CoverageDescription", [EmitDefaultValue]:=False)> Private m_CoverageDescription As String
#End Region

#Region " Public Properties "

		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				' The property name is passed as a literal string; renaming the property does not
				' update it.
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

		Public Property ClaimPIPNegotiationNum() As Integer
			Get
				Return m_ClaimPIPNegotiationNum
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(m_ClaimPIPNegotiationNum, value, "ClaimPIPNegotiationNum")
			End Set
		End Property

		Public Property AdjustedDueDate() As DateTime
			Get
				Return m_AdjustedDueDate
			End Get
			Set(ByVal value As DateTime)
				MyBase.SetFieldValue(m_AdjustedDueDate, value, "AdjustedDueDate")
			End Set
		End Property

		Public Property ClaimAttorneyNum() As Integer
			Get
				Return m_ClaimAttorneyNum
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(m_ClaimAttorneyNum, value, "ClaimAttorneyNum")
			End Set
		End Property

		Public Property ClaimFirmId() As Integer
			Get
				Return m_ClaimFirmId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(m_ClaimFirmId, value, "ClaimFirmId")
			End Set
		End Property

		Public Property ClaimPIPNegotiationTypeId() As Integer
			Get
				Return m_ClaimPIPNegotiationTypeId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(m_ClaimPIPNegotiationTypeId, value, "ClaimPIPNegotiationTypeId")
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

		Public Property DateEntered() As DateTime
			Get
				Return m_DateEntered
			End Get
			Set(ByVal value As DateTime)
				MyBase.SetFieldValue(m_DateEntered, value, "DateEntered")
			End Set
		End Property

		Public Property ResponseDate() As DateTime
			Get
				Return m_ResponseDate
			End Get
			Set(ByVal value As DateTime)
				MyBase.SetFieldValue(m_ResponseDate, value, "ResponseDate")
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

		Public Property MedicalProviderId() As Integer
			Get
				Return m_MedicalProviderId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(m_MedicalProviderId, value, "MedicalProviderId")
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

		Public Property NameOfResponder() As String
			Get
				Return m_NameOfResponder
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(m_NameOfResponder, value, "NameOfResponder")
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

		''' <summary>
		''' Routes through SetFieldValue, whereas SetLoginName at the end of the class assigns the
		''' same field without it. The two paths reach the same field but only this one involves the
		''' base class.
		''' </summary>
		Public Property LoginName() As String
			Get
				Return m_LoginName
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(m_LoginName, value, "LoginName")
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

#End Region

#Region " Public Methods "
	


#End Region

#Region " Internal Methods "
		''' <summary>
		''' Just before writing, null, empty or whitespace-only text becomes Nothing, the string
		''' default, so EmitDefaultValue False drops the element. Example: NameOfResponder = " " is
		''' not written at all.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(m_InsideAdjusterName) Then m_InsideAdjusterName = Nothing
			If String.IsNullOrWhiteSpace(m_NameOfResponder) Then m_NameOfResponder = Nothing
			If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
		End Sub

		''' <summary>
		''' After writing, the Nothing values set above become empty strings. Whitespace-only text
		''' such as "  " therefore ends up as "" on this object once it has been serialized.
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(m_InsideAdjusterName) Then m_InsideAdjusterName = String.Empty
			If String.IsNullOrWhiteSpace(m_NameOfResponder) Then m_NameOfResponder = String.Empty
			If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = String.Empty
		End Sub

		''' <summary>
		''' After reading, any of these three members that was absent or blank is set to an empty
		''' string, giving the same state OnSerializedMethod leaves on the writing side.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(m_InsideAdjusterName) Then m_InsideAdjusterName = String.Empty
			If String.IsNullOrWhiteSpace(m_NameOfResponder) Then m_NameOfResponder = String.Empty
			If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = String.Empty
		End Sub

#End Region

#Region " Public Sub New "


#End Region
		''' <summary>
		''' Assigns m_LoginName directly, skipping SetFieldValue, unlike the LoginName property
		''' setter. A Nothing argument stays Nothing until a serialization callback replaces it with
		''' an empty string.
		''' </summary>
		Public Sub SetLoginName(ByVal loginName As String)

			m_LoginName = loginName
		End Sub
	End Class
End Namespace
