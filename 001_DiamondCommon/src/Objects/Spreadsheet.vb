' Represents a stored spreadsheet row: an IdValue key, the file content as bytes, a template flag,
' a name, a description and a level type. Every setter goes through the inherited SetFieldValue.
' The serialization hooks are empty, so values are written and read back exactly as held, and
' members omitted from the input stay at their defaults.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

Namespace Objects
	''' <summary>
	''' DebuggerStepThrough makes the debugger step over this class's accessors rather than into
	''' them.
	''' </summary>
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<System.Diagnostics.DebuggerStepThrough()> _
	<DataTable("connection_company", "Spreadsheet", "spreadsheet_id", "spreadsheet_id")> _
	Public Class Spreadsheet
		Inherits InsTableObject

#Region " Constructors "
#Region " Constructor - Public "
		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Sub New()
			MyBase.New()
		End Sub
#End Region
#End Region

#Region " Properties "
		''' <summary>
		''' The key is an IdValue here, while SpreadsheetLink holds its spreadsheet id as an Int32.
		''' </summary>
		<DataField("spreadsheet_id")> _
		<DataMember(Name:="SpreadsheetId", EmitDefaultValue:=False)> _
		Protected m_SpreadsheetId As IdValue

		Public Property SpreadsheetId() As IdValue
			Get
				Return Me.m_SpreadsheetId
			End Get
			Set(ByVal value As IdValue)
				Me.SetFieldValue(Me.m_SpreadsheetId, value, "SpreadsheetId")
			End Set
		End Property

		<DataField("content")> _
		<DataMember(Name:="Content", EmitDefaultValue:=False)> _
		Protected m_Content As Byte()

		''' <summary>
		''' The getter hands out the stored array itself, so editing its bytes bypasses
		''' SetFieldValue.
		''' </summary>
		Public Property Content() As Byte()
			Get
				Return Me.m_Content
			End Get
			Set(ByVal value As Byte())
				Me.SetFieldValue(Me.m_Content, value, "Content")
			End Set
		End Property

		<DataField("is_template")> _
		<DataMember(Name:="IsTemplate", EmitDefaultValue:=False)> _
		Protected m_IsTemplate As Boolean

		Public Property IsTemplate() As Boolean
			Get
				Return Me.m_IsTemplate
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Me.m_IsTemplate, value, "IsTemplate")
			End Set
		End Property

		''' <summary>
		''' The String.Empty initializer does not run during data-contract deserialization, and no
		''' hook restores it. A Name missing from the input therefore reads back as Nothing.
		''' </summary>
		<DataField("name")> _
		<DataMember(Name:="Name", EmitDefaultValue:=False)> _
		Protected m_Name As String = String.Empty

		Public Property Name() As String
			Get
				Return Me.m_Name
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Me.m_Name, value, "Name")
			End Set
		End Property

		<DataField("dscr")> _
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

		<DataField("spreadsheetleveltype_id")> _
		<DataMember(Name:="SpreadsheetLevelTypeId", EmitDefaultValue:=False)> _
		Protected m_SpreadsheetLevelTypeId As SpreadsheetLevelType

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
		''' With no normalisation in these hooks, an empty Name or Description is still written as
		''' an empty element, since only Nothing is treated as default.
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
