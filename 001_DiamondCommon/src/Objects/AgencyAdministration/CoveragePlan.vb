' Defines three serializable data-carrier classes on InsObject that hold ids, descriptions and
' names for coverage plan Other defaults and for copying a plan between agencies. Each backing
' field gets a column name through DataField and a wire name through DataMember, and each public
' setter passes its value, its property name and True to the inherited SetFieldValue. All three
' classes follow one serialization cycle: blank strings are set to Nothing just before
' serializing, so EmitDefaultValue:=False leaves them out of the output. They are set back to
' String.Empty once serializing or deserializing ends, so getters return "" rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.AgencyAdministration
''' <summary>
''' Holds an id, a description, a default coverage limit id and a code data type id. It has no
''' DataTable attribute, unlike CoveragePlanOtherDefault, and it carries a default coverage limit id
''' where that class carries a stored procedure name.
''' </summary>
<Serializable()> <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> <DebuggerStepThrough()> _
Public Class CoveragePlanOtherDefaultOptions
	Inherits InsObject

	''' <summary>
	''' With EmitDefaultValue:=False an id of 0 is left out of data-contract output, so a reader
	''' sees a missing member rather than 0. The same applies to every Integer field marked this way
	''' below.
	''' </summary>
	<DataField("coverageplanotherdefault_id")> <DataMember(Name:="CoveragePlanOtherDefaultID", EmitDefaultValue:=False)> _
	Protected m_CoveragePlanOtherDefaultID As Integer

	''' <summary>
	''' Starts as String.Empty, so outside the serialization callbacks the getter returns "" rather
	''' than Nothing.
	''' </summary>
	<DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> _
	Protected m_Description As String = String.Empty

	<DataField("default_coveragelimit_id")> <DataMember(Name:="DefaultCoverageLimitId", EmitDefaultValue:=False)> _
	Protected m_DefaultCoverageLimitId As Integer

	<DataField("coveragecodedatatype_id")> <DataMember(Name:="CoverageCodeDataTypeID", EmitDefaultValue:=False)> _
	Protected m_CoverageCodeDataTypeID As Integer


	Public Property CoveragePlanOtherDefaultID() As Integer
		Get
			Return Me.m_CoveragePlanOtherDefaultID
		End Get
		Set(value As Integer)
			' Every SetFieldValue call in these classes passes the field, the new value, the
			' property name as a string and True. A new property should follow the same pattern,
			' with the name string matching the property.
			Me.SetFieldValue(Me.m_CoveragePlanOtherDefaultID, value, "CoveragePlanOtherDefaultID", True)
		End Set
	End Property

	Public Property Description() As String
		Get
			Return Me.m_Description
		End Get
		Set(value As String)
			Me.SetFieldValue(Me.m_Description, value, "Description", True)
		End Set
	End Property

	Public Property DefaultCoverageLimitId As Integer
		Get
			Return Me.m_DefaultCoverageLimitId
		End Get
		Set(value As Integer)
			Me.SetFieldValue(Me.m_DefaultCoverageLimitId, value, "DefaultCoverageLimitId", True)
		End Set
	End Property

	Public Property CoverageCodeDataTypeID() As Integer
		Get
			Return Me.m_CoverageCodeDataTypeID
		End Get
		Set(value As Integer)
			Me.SetFieldValue(Me.m_CoverageCodeDataTypeID, value, "CoverageCodeDataTypeID", True)
		End Set
	End Property


	''' <summary>
	''' Runs before the serializer reads the fields. A whitespace-only description such as "  "
	''' counts as blank and becomes Nothing, so it is omitted from the output.
	''' </summary>
	<OnSerializing()> _
	Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		'Convert empty strings to null for serialization purposes
		If (String.IsNullOrWhiteSpace(Me.m_Description)) Then Me.m_Description = Nothing
	End Sub

	''' <summary>
	''' Runs after serializing finishes, so the live object gets a non-null string back. A
	''' description that was "  " comes back as "", not as its original whitespace.
	''' </summary>
	<OnSerialized()> _
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		'convert nulls back to empty strings: serialization finished
		If (Me.m_Description Is Nothing) Then Me.m_Description = String.Empty
	End Sub

	''' <summary>
	''' Deserialization does not run field initializers, so a payload without Description leaves the
	''' field Nothing until this sets it to String.Empty.
	''' </summary>
	<OnDeserialized()> _
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		'convert nulls back to empty strings: deserialization finished
		If (Me.m_Description Is Nothing) Then Me.m_Description = String.Empty
	End Sub


End Class

''' <summary>
''' Represents the Code data type ids that set default Other types on a Coverage plan
''' to combine OtherType data type and Other type description data type(s) into one 
''' Coverage Plan Other type.
''' </summary>
<Serializable()> <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> <DebuggerStepThrough()> _
<DataTable("connection_company", "CoveragePlanOtherDefault", "coverageplanotherdefault_id", "coverageplanotherdefault_id")> _
Public Class CoveragePlanOtherDefault
	Inherits InsObject

	''' <summary>
	''' This column name appears in both key positions of the class's DataTable attribute.
	''' </summary>
	<DataField("coverageplanotherdefault_id")> <DataMember(Name:="CoveragePlanOtherDefaultID", EmitDefaultValue:=False)> _
	Protected m_CoveragePlanOtherDefaultID As Integer

	<DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> _
	Protected m_Description As String = String.Empty

	''' <summary>
	''' The stored procedure name is held only as text here. It is blanked and restored by the
	''' callbacks exactly like Description.
	''' </summary>
	<DataField("storedprocedure")> <DataMember(Name:="StoredProcedure", EmitDefaultValue:=False)> _
	Protected m_StoredProcedure As String = String.Empty

	<DataField("coveragecodedatatype_id")> <DataMember(Name:="CoverageCodeDataTypeID", EmitDefaultValue:=False)> _
	Protected m_CoverageCodeDataTypeID As Integer


	Public Property CoveragePlanOtherDefaultID() As Integer
		Get
			Return Me.m_CoveragePlanOtherDefaultID
		End Get
		Set(value As Integer)
			Me.SetFieldValue(Me.m_CoveragePlanOtherDefaultID, value, "CoveragePlanOtherDefaultID", True)
		End Set
	End Property

	Public Property Description() As String
		Get
			Return Me.m_Description
		End Get
		Set(value As String)
			Me.SetFieldValue(Me.m_Description, value, "Description", True)
		End Set
	End Property

	Public Property StoredProcedure() As String
		Get
			Return Me.m_StoredProcedure
		End Get
		Set(value As String)
			Me.SetFieldValue(Me.m_StoredProcedure, value, "StoredProcedure", True)
		End Set
	End Property

	Public Property CoverageCodeDataTypeID() As Integer
		Get
			Return Me.m_CoverageCodeDataTypeID
		End Get
		Set(value As Integer)
			Me.SetFieldValue(Me.m_CoverageCodeDataTypeID, value, "CoverageCodeDataTypeID", True)
		End Set
	End Property


	''' <summary>
	''' Each string is tested on its own, so either one can be omitted from the output while the
	''' other is written.
	''' </summary>
	<OnSerializing()> _
	Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		'Convert empty strings to null for serialization purposes
		If (String.IsNullOrWhiteSpace(Me.m_Description)) Then Me.m_Description = Nothing
		If (String.IsNullOrWhiteSpace(Me.m_StoredProcedure)) Then Me.m_StoredProcedure = Nothing
	End Sub

	<OnSerialized()> _
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		'convert nulls back to empty strings: serialization finished
		If (Me.m_Description Is Nothing) Then Me.m_Description = String.Empty
		' Both strings must be restored here, and again in the deserialization callback, or a
		' blank field would stay Nothing after the object is written out.
		If (Me.m_StoredProcedure Is Nothing) Then Me.m_StoredProcedure = String.Empty
	End Sub

	<OnDeserialized()> _
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		'convert nulls back to empty strings: deserialization finished
		If (Me.m_Description Is Nothing) Then Me.m_Description = String.Empty
		If (Me.m_StoredProcedure Is Nothing) Then Me.m_StoredProcedure = String.Empty
	End Sub


End Class

''' <summary>
''' Groups a version id, agency, company and state ids with their names, a line-of-business IdValue
''' and name, and an agency code. Its DataMember names keep the underscores of the property names.
''' </summary>
<Serializable()> <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> <DebuggerStepThrough()>
Public Class CopyPlanAgencyInfo
	Inherits InsObject

	<DataField("version_id")> <DataMember(Name:="Version_Id", EmitDefaultValue:=False)>
	Protected m_Version_Id As Integer

	<DataField("agency_id")> <DataMember(Name:="Agency_Id", EmitDefaultValue:=False)>
	Protected m_Agency_Id As Integer

	<DataField("company_id")> <DataMember(Name:="Company_Id", EmitDefaultValue:=False)>
	Protected m_Company_Id As Integer

	<DataField("company_name")> <DataMember(Name:="Company_Name", EmitDefaultValue:=False)>
	Protected m_Company_Name As String = String.Empty

	<DataField("state_id")> <DataMember(Name:="State_Id", EmitDefaultValue:=False)>
	Protected m_State_Id As Integer

	<DataField("state_name")> <DataMember(Name:="State_Name", EmitDefaultValue:=False)>
	Protected m_State_Name As String = String.Empty

	''' <summary>
	''' Typed IdValue rather than Integer, so the string callbacks below leave it alone.
	''' EmitDefaultValue:=False omits it only when it holds the default value of IdValue.
	''' </summary>
	<DataField("lob_id")> <DataMember(Name:="Lob_Id", EmitDefaultValue:=False)>
	Protected m_Lob_Id As IdValue

	<DataField("lob_name")> <DataMember(Name:="Lob_Name", EmitDefaultValue:=False)>
	Protected m_Lob_Name As String = String.Empty

	<DataField("agency_name")> <DataMember(Name:="Agency_Name", EmitDefaultValue:=False)>
	Protected m_Agency_Name As String = String.Empty


	''' <summary>
	''' One of the five strings the callbacks handle. Any new string field needs a matching line in
	''' all three callbacks to keep the blank-to-Nothing-and-back cycle.
	''' </summary>
	<DataField("agencycode")> <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)>
	Protected m_AgencyCode As String = String.Empty

	Public Property Version_Id As Integer
		Get
			Return Me.m_Version_Id
		End Get
		Set(value As Integer)
			Me.SetFieldValue(Me.m_Version_Id, value, "Version_Id", True)
		End Set
	End Property

	Public Property Agency_Id As Integer
		Get
			Return Me.m_Agency_Id
		End Get
		Set(value As Integer)
			Me.SetFieldValue(Me.m_Agency_Id, value, "Agency_Id", True)
		End Set
	End Property

	Public Property Company_Id As Integer
		Get
			Return Me.m_Company_Id
		End Get
		Set(value As Integer)
			Me.SetFieldValue(Me.m_Company_Id, value, "Company_Id", True)
		End Set
	End Property

	Public Property Company_Name As String
		Get
			Return Me.m_Company_Name
		End Get
		Set(value As String)
			Me.SetFieldValue(Me.m_Company_Name, value, "Company_Name", True)
		End Set
	End Property

	Public Property State_Id As Integer
		Get
			Return Me.m_State_Id
		End Get
		Set(value As Integer)
			Me.SetFieldValue(Me.m_State_Id, value, "State_Id", True)
		End Set
	End Property

	Public Property State_Name As String
		Get
			Return Me.m_State_Name
		End Get
		Set(value As String)
			Me.SetFieldValue(Me.m_State_Name, value, "State_Name", True)
		End Set
	End Property

	Public Property Lob_Id As IdValue
		Get
			Return Me.m_Lob_Id
		End Get
		Set(value As IdValue)
			Me.SetFieldValue(Me.m_Lob_Id, value, "Lob_Id", True)
		End Set
	End Property

	Public Property Lob_Name As String
		Get
			Return Me.m_Lob_Name
		End Get
		Set(value As String)
			Me.SetFieldValue(Me.m_Lob_Name, value, "Lob_Name", True)
		End Set
	End Property

	Public Property Agency_Name As String
		Get
			Return Me.m_Agency_Name
		End Get
		Set(value As String)
			Me.SetFieldValue(Me.m_Agency_Name, value, "Agency_Name", True)
		End Set
	End Property

	Public Property AgencyCode As String
		Get
			Return Me.m_AgencyCode
		End Get
		Set(value As String)
			Me.SetFieldValue(Me.m_AgencyCode, value, "AgencyCode", True)
		End Set
	End Property

	''' <summary>
	''' Only the five string fields are converted. Integer ids need no conversion because 0 is
	''' already dropped by EmitDefaultValue:=False.
	''' </summary>
	<OnSerializing()>
	Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		'Convert empty strings to null for serialization purposes
		If (String.IsNullOrWhiteSpace(Me.m_Company_Name)) Then Me.m_Company_Name = Nothing
		If (String.IsNullOrWhiteSpace(Me.m_State_Name)) Then Me.m_State_Name = Nothing
		If (String.IsNullOrWhiteSpace(Me.m_Lob_Name)) Then Me.m_Lob_Name = Nothing
		If (String.IsNullOrWhiteSpace(Me.m_Agency_Name)) Then Me.m_Agency_Name = Nothing
		If (String.IsNullOrWhiteSpace(Me.m_AgencyCode)) Then Me.m_AgencyCode = Nothing
	End Sub

	<OnSerialized()>
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		'convert nulls back to empty strings: serialization finished
		If (Me.m_Company_Name Is Nothing) Then Me.m_Company_Name = String.Empty
		If (Me.m_State_Name Is Nothing) Then Me.m_State_Name = String.Empty
		If (Me.m_Lob_Name Is Nothing) Then Me.m_Lob_Name = String.Empty
		If (Me.m_Agency_Name Is Nothing) Then Me.m_Agency_Name = String.Empty
		If (Me.m_AgencyCode Is Nothing) Then Me.m_AgencyCode = String.Empty
	End Sub

	''' <summary>
	''' Restores all five strings, because a payload that omitted any of them leaves that field
	''' Nothing.
	''' </summary>
	<OnDeserialized()>
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		'convert nulls back to empty strings: deserialization finished
		If (Me.m_Company_Name Is Nothing) Then Me.m_Company_Name = String.Empty
		If (Me.m_State_Name Is Nothing) Then Me.m_State_Name = String.Empty
		If (Me.m_Lob_Name Is Nothing) Then Me.m_Lob_Name = String.Empty
		If (Me.m_Agency_Name Is Nothing) Then Me.m_Agency_Name = String.Empty
		If (Me.m_AgencyCode Is Nothing) Then Me.m_AgencyCode = String.Empty
	End Sub

End Class

End Namespace
