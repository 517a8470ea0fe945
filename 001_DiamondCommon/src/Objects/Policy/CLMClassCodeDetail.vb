' Holds one class-code detail row for a policy unit. Each field maps to a column of the
' CLMClassCodeDetail table through DataField and to a serialized member through DataMember, and
' rows are keyed by policy_id, policyimage_num and unit_num. The last of these lives in the
' UnitNum IdValue. Every property setter hands its field, the new value, the property name and
' True to the inherited SetFieldValue instead of assigning the field itself. Three serialization
' callbacks run in a fixed order: blank strings become Nothing before writing, come back as
' String.Empty after writing, and any string still Nothing after a read becomes String.Empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

	''' <summary>
	''' The last key column, unit_num, is the same column named in the DataField on m_UnitNum, so
	''' the row key and the UnitNum property share one value.
	''' </summary>
	<Serializable()>
	<DataTable("connection_company", "CLMClassCodeDetail", "", New String() {"policy_id", "policyimage_num", "unit_num"})>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class CLMClassCodeDetail : Inherits InsPolicyDetailTableObject

		''' <summary>
		''' EmitDefaultValue:=False on every member means a zero Integer or a Nothing reference is
		''' left out of the serialized output, so a reader cannot tell an absent
		''' CLMClassCodeDetailId from one set to 0.
		''' </summary>
		<DataField("clmclasscodedetail_id"), DataMember(Name:="CLMClassCodeDetailId", EmitDefaultValue:=False)> Protected m_CLMClassCodeDetailId As Integer
		<DataField("clmdescription_id"), DataMember(Name:="CLMDescriptionId", EmitDefaultValue:=False)> Protected m_CLMDescriptionId As Integer
		<DataField("clmratingbase_id"), DataMember(Name:="CLMRatingBaseId", EmitDefaultValue:=False)> Protected m_CLMRatingBaseId As Integer
		<DataField("clmsubsection_id"), DataMember(Name:="CLMSubsectionId", EmitDefaultValue:=False)> Protected m_CLMSubsectionId As Integer
		''' <summary>
		''' The string fields have no initializer, so a newly built instance holds Nothing in each
		''' of them until one of the callbacks below replaces Nothing with String.Empty.
		''' </summary>
		<DataField("classcode"), DataMember(Name:="ClassCode", EmitDefaultValue:=False)> Protected m_ClassCode As String
		<DataField("description"), DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
		<DataField("classlimit"), DataMember(Name:="ClassLimit", EmitDefaultValue:=False)> Protected m_ClassLimit As String
		<DataField("noc"), DataMember(Name:="NOC", EmitDefaultValue:=False)> Protected m_NOC As String
		<DataField("pma"), DataMember(Name:="PMA", EmitDefaultValue:=False)> Protected m_PMA As String
		<DataField("premiumbase"), DataMember(Name:="PremiumBase", EmitDefaultValue:=False)> Protected m_PremiumBase As String
		<DataField("premiumbaseshort"), DataMember(Name:="PremiumBaseShort", EmitDefaultValue:=False)> Protected m_PremiumBaseShort As String
		<DataField("rategroup"), DataMember(Name:="RateGroup", EmitDefaultValue:=False)> Protected m_RateGroup As String
		<DataField("footnote"), DataMember(Name:="Footnote", EmitDefaultValue:=False)> Protected m_Footnote As String
		<DataField("gl_classcode"), DataMember(Name:="GLClassCode", EmitDefaultValue:=False)> Protected m_GLClassCode As String
		''' <summary>
		''' UnitNum is an IdValue reference rather than an Integer, so the string callbacks leave it
		''' alone; when it is Nothing it is simply omitted from output.
		''' </summary>
		<DataField("unit_num"), DataMember(Name:="UnitNum", EmitDefaultValue:=False)> Protected m_UnitNum As IdValue
		<DataField("naics"), DataMember(Name:="NAICS", EmitDefaultValue:=False)> Protected m_NAICS As String    ' added NAICS/SIC codes
		<DataField("sic"), DataMember(Name:="SIC", EmitDefaultValue:=False)> Protected m_SIC As String      ' added NAICS/SIC codes

		Public Property CLMClassCodeDetailId() As Integer
			Get
				Return m_CLMClassCodeDetailId
			End Get
			Set(ByVal value As Integer)
				' The same pattern is used by every setter in the class: the field, the value, the
				' property name and True go to the inherited SetFieldValue rather than the field
				' being assigned here.
				SetFieldValue(Me.m_CLMClassCodeDetailId, value, "CLMClassCodeDetailId", True)
			End Set
		End Property
		Public Property CLMDescriptionId() As Integer
			Get
				Return m_CLMDescriptionId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Me.m_CLMDescriptionId, value, "CLMDescriptionId", True)
			End Set
		End Property
		Public Property CLMRatingBaseId() As Integer
			Get
				Return m_CLMRatingBaseId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Me.m_CLMRatingBaseId, value, "CLMRatingBaseId", True)
			End Set
		End Property
		Public Property CLMSubsectionId() As Integer
			Get
				Return m_CLMSubsectionId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Me.m_CLMSubsectionId, value, "CLMSubsectionId", True)
			End Set
		End Property
		Public Property ClassCode() As String
			Get
				Return m_ClassCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(Me.m_ClassCode, value, "ClassCode", True)
			End Set
		End Property
		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(ByVal value As String)
				SetFieldValue(Me.m_Description, value, "Description", True)
			End Set
		End Property
		Public Property ClassLimit() As String
			Get
				Return m_ClassLimit
			End Get
			Set(ByVal value As String)
				SetFieldValue(Me.m_ClassLimit, value, "ClassLimit", True)
			End Set
		End Property
		Public Property NOC() As String
			Get
				Return m_NOC
			End Get
			Set(ByVal value As String)
				SetFieldValue(Me.m_NOC, value, "NOC", True)
			End Set
		End Property
		Public Property PMA() As String
			Get
				Return m_PMA
			End Get
			Set(ByVal value As String)
				SetFieldValue(Me.m_PMA, value, "PMA", True)
			End Set
		End Property
		Public Property PremiumBase() As String
			Get
				Return m_PremiumBase
			End Get
			Set(ByVal value As String)
				SetFieldValue(Me.m_PremiumBase, value, "PremiumBase", True)
			End Set
		End Property
		Public Property PremiumBaseShort() As String
			Get
				Return m_PremiumBaseShort
			End Get
			Set(ByVal value As String)
				SetFieldValue(Me.m_PremiumBaseShort, value, "PremiumBaseShort", True)
			End Set
		End Property
		Public Property RateGroup() As String
			Get
				Return m_RateGroup
			End Get
			Set(ByVal value As String)
				SetFieldValue(Me.m_RateGroup, value, "RateGroup", True)
			End Set
		End Property
		Public Property Footnote() As String
			Get
				Return m_Footnote
			End Get
			Set(ByVal value As String)
				SetFieldValue(Me.m_Footnote, value, "Footnote", True)
			End Set
		End Property
		Public Property GLClassCode() As String
			Get
				Return m_GLClassCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(Me.m_GLClassCode, value, "GLClassCode", True)
			End Set
		End Property
		Public Property UnitNum As IdValue
			Get
				' Creates the IdValue on first read so callers can use UnitNum without a null
				' check; a read therefore changes state, leaving a new IdValue in m_UnitNum even
				' when no unit was ever set.
				If Me.m_UnitNum Is Nothing Then Me.m_UnitNum = New IdValue
				Return Me.m_UnitNum
			End Get
			Set(ByVal value As IdValue)
				SetFieldValue(Me.m_UnitNum, value, "UnitNum", True)
			End Set
		End Property

		' added NAICS/SIC codes
		Public Property NAICS As String
			Get
				Return m_NAICS
			End Get
			Set(value As String)
				SetFieldValue(m_NAICS, value, "NAICS", True)
			End Set
		End Property

		' added NAICS/SIC codes
		Public Property SIC As String
			Get
				Return m_SIC
			End Get
			Set(value As String)
				SetFieldValue(m_SIC, value, "SIC", True)
			End Set
		End Property

		'Method OnSerializing
		'This is called before serialization occurs
		<System.Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

			'if string empty replace with null
			If String.IsNullOrWhiteSpace(Me.m_ClassCode) Then Me.m_ClassCode = Nothing
			' IsNullOrWhiteSpace also matches blank text. For example, a Description of three
			' spaces becomes Nothing here and, with EmitDefaultValue:=False, is not written at
			' all.
			If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
			If String.IsNullOrWhiteSpace(Me.m_ClassLimit) Then Me.m_ClassLimit = Nothing
			If String.IsNullOrWhiteSpace(Me.m_NOC) Then Me.m_NOC = Nothing
			If String.IsNullOrWhiteSpace(Me.m_PMA) Then Me.m_PMA = Nothing
			If String.IsNullOrWhiteSpace(Me.m_PremiumBase) Then Me.m_PremiumBase = Nothing
			If String.IsNullOrWhiteSpace(Me.m_PremiumBaseShort) Then Me.m_PremiumBaseShort = Nothing
			If String.IsNullOrWhiteSpace(Me.m_RateGroup) Then Me.m_RateGroup = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Footnote) Then Me.m_Footnote = Nothing
			If String.IsNullOrWhiteSpace(Me.m_GLClassCode) Then Me.m_GLClassCode = Nothing
			If String.IsNullOrWhiteSpace(Me.m_NAICS) Then Me.m_NAICS = Nothing ' added NAICS/SIC codes
			If String.IsNullOrWhiteSpace(Me.m_SIC) Then Me.m_SIC = Nothing ' added NAICS/SIC codes

		End Sub

		'Method OnSerialized
		'This is called after serialization occurs
		<System.Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)

			'if null make empty
			If Me.m_ClassCode Is Nothing Then Me.m_ClassCode = String.Empty
			' Runs after writing to undo the Nothing values set before it. A string that was blank
			' or Nothing ends as String.Empty, so the three-space Description reads back as an
			' empty string and not its original spaces. Serializing the object thus changes the
			' instance itself.
			If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
			If Me.m_ClassLimit Is Nothing Then Me.m_ClassLimit = String.Empty
			If Me.m_NOC Is Nothing Then Me.m_NOC = String.Empty
			If Me.m_PMA Is Nothing Then Me.m_PMA = String.Empty
			If Me.m_PremiumBase Is Nothing Then Me.m_PremiumBase = String.Empty
			If Me.m_PremiumBaseShort Is Nothing Then Me.m_PremiumBaseShort = String.Empty
			If Me.m_RateGroup Is Nothing Then Me.m_RateGroup = String.Empty
			If Me.m_Footnote Is Nothing Then Me.m_Footnote = String.Empty
			If Me.m_GLClassCode Is Nothing Then Me.m_GLClassCode = String.Empty
			If Me.m_NAICS Is Nothing Then Me.m_NAICS = String.Empty
			If Me.m_SIC Is Nothing Then Me.m_SIC = String.Empty

		End Sub

		'Method OnDeserialized
		'This is called after deserialization occurs
		<System.Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)

			'if null make empty
			If Me.m_ClassCode Is Nothing Then Me.m_ClassCode = String.Empty
			' Members missing from the input are never assigned during a read and stay Nothing.
			' This step turns each of the twelve string fields into String.Empty, so right after
			' deserialization none of them is Nothing. Integer members that were omitted simply
			' read back as 0.
			If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
			If Me.m_ClassLimit Is Nothing Then Me.m_ClassLimit = String.Empty
			If Me.m_NOC Is Nothing Then Me.m_NOC = String.Empty
			If Me.m_PMA Is Nothing Then Me.m_PMA = String.Empty
			If Me.m_PremiumBase Is Nothing Then Me.m_PremiumBase = String.Empty
			If Me.m_PremiumBaseShort Is Nothing Then Me.m_PremiumBaseShort = String.Empty
			If Me.m_RateGroup Is Nothing Then Me.m_RateGroup = String.Empty
			If Me.m_Footnote Is Nothing Then Me.m_Footnote = String.Empty
			If Me.m_GLClassCode Is Nothing Then Me.m_GLClassCode = String.Empty
			If Me.m_NAICS Is Nothing Then Me.m_NAICS = String.Empty
			If Me.m_SIC Is Nothing Then Me.m_SIC = String.Empty

		End Sub

	End Class

End Namespace
