' Links to a spreadsheet by its integer id and carries a name, description, template flag and
' level type. It is a serializable table object whose setters all call the inherited
' SetFieldValue. Unlike Spreadsheet, it declares no DataTable attribute and holds no content
' bytes. Its three serialization hooks are empty, so strings are not normalised: Nothing is
' omitted and read back as Nothing, while empty text is written as is.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

Namespace Objects
	''' -----------------------------------------------------------------------------
	''' Project	 : Diamond.Common.Objects
	''' Class	 : Data.SpreadsheetLink
	''' 
	''' -----------------------------------------------------------------------------
	''' <summary>
	''' The class that implements the spreadsheet link data class
	''' </summary>
	''' -----------------------------------------------------------------------------
	<Serializable()> <DataContract(Name:="SpreadsheetLink", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class SpreadsheetLink
		Inherits InsTableObject

#Region " Constructors "

#Region " Constructor - Public "
		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Sub New()
			' The base constructor runs first; no field here has an initializer, so every member
			' starts at its type default.
			MyBase.New()
		End Sub
#End Region

#End Region

#Region " Properties "
		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   The spreadsheet id value.
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("spreadsheet_id")> _
		<DataMember(Name:="SpreadsheetId", EmitDefaultValue:=False)> _
		Protected m_SpreadsheetId As Int32

		''' <summary>
		''' A plain Int32 id. A value of 0 is left out when serializing and reads back as 0.
		''' </summary>
		Public Property SpreadsheetId() As Int32
			Get
				Return Me.m_SpreadsheetId
			End Get
			Set(ByVal value As Int32)
				Me.SetFieldValue(Me.m_SpreadsheetId, value, "SpreadsheetId")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' The name of the spreadsheet link
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("name", True)> _
		<DataMember(Name:="Name", EmitDefaultValue:=False)> _
		Protected m_Name As String

		''' <summary>
		''' The name, description, template and level type fields pass True as a second DataField
		''' argument, while spreadsheet_id does not.
		''' </summary>
		Public Property Name() As String
			Get
				Return Me.m_Name
			End Get
			Set(ByVal Value As String)
				' The setter parameter is spelled Value here; VB is case-insensitive, so this has
				' no effect.
				Me.SetFieldValue(Me.m_Name, Value, "Name")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' A description of the spreadsheet link
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("dscr", True)> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String

		Public Property Description() As String
			Get
				Return Me.m_Description
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Me.m_Description, value, "Description")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' This flags if the spreadsheet link is a template to create spreadsheets from.
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("is_template", True)> _
		<DataMember(Name:="IsTemplate", EmitDefaultValue:=False)> _
		Protected m_IsTemplate As Boolean
		''' <summary>
		''' A False template flag is not emitted and reads back as False, so the two cannot be told
		''' apart on the wire.
		''' </summary>
		Public Property IsTemplate() As Boolean
			Get
				Return Me.m_IsTemplate
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Me.m_IsTemplate, value, "IsTemplate")
			End Set
		End Property

		<DataField("spreadsheetleveltype_id", True)> _
		<DataMember(Name:="SpreadsheetLevelTypeId", EmitDefaultValue:=False)> _
		Protected m_SpreadsheetLevelTypeId As SpreadsheetLevelType
		''' <summary>
		''' The level type is stored as the SpreadsheetLevelType enum. Its 0 member is not emitted
		''' and is the value seen when the element is absent.
		''' </summary>
		Public Property SpreadsheetLevelTypeId() As SpreadsheetLevelType
			Get
				Return Me.m_SpreadsheetLevelTypeId
			End Get
			Set(ByVal value As SpreadsheetLevelType)
				Me.SetFieldValue(Me.m_SpreadsheetLevelTypeId, value, "SpreadsheetLevelTypeId")
			End Set
		End Property

#End Region

#Region " Serialization "
		''' <summary>
		''' These hooks do nothing. A Nothing Name or Description stays Nothing through
		''' serialization and deserialization.
		''' </summary>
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
End Namespace
