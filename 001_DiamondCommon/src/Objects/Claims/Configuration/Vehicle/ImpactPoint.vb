' Defines an impact-point grid for vehicle claims: ImpactPoint names an image (ImageURL) with
' RowCount rows and ColumnCount columns, and its Items list holds ImpactPointItem entries that
' each place one impact point type at a 1-based row and column of that image. The two classes map
' to separate tables, and each item carries the parent's id in ConfigurationId. Items has no
' DataField, so it is not a column of the parent table and travels only through data-contract
' serialization.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Configuration.Vehicle

	<Serializable()> _
	<DataContract([Namespace]:="http://www.claimsobjects.example/common/objects/1.0/Claims/Configuration/Vehicle/")> _
	<DataTable("Connection_Diamond", "ClaimVehicleImpactPointConfig", "claimvehicleimpactpointconfig_id", New String() {"claimvehicleimpactpointconfig_id"})> _
	<DataFieldMissing("added_date")> _
	<KnownType(GetType(ImpactPointItem))> _
	Public Class ImpactPoint

		Inherits InsTableObject

#Region " Data Elements "

		<DataField("column_count")> _
		<DataMember(Name:="ColumnCount", EmitDefaultValue:=False)> _
		Protected m_ColumnCount As Int32

		<DataField("claimvehicleimpactpointconfig_id")> _
		<DataMember(Name:="ConfigurationId", EmitDefaultValue:=False)> _
		Protected m_ConfigurationId As Int32

		<DataField("image_url")> _
		<DataMember(Name:="ImageURL", EmitDefaultValue:=False)> _
		Protected m_ImageURL As String

		''' <summary>
		''' Nothing in this class creates the list, so it stays Nothing until a caller or the
		''' serializer assigns one.
		''' </summary>
		<DataMember(Name:="Items", EmitDefaultValue:=False)> _
		Protected m_Items As List(Of ImpactPointItem)

		<DataField("name")> _
		<DataMember(Name:="Name", EmitDefaultValue:=False)> _
		Protected m_Name As String

		<DataField("row_count")> _
		<DataMember(Name:="RowCount", EmitDefaultValue:=False)> _
		Protected m_RowCount As Int32

#End Region

		Public Property ColumnCount() As Integer
			Get
				Return m_ColumnCount
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_ColumnCount, value, "ColumnCount", True)
			End Set
		End Property

		Public Property ConfigurationId() As Integer
			Get
				Return m_ConfigurationId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_ConfigurationId, value, "ConfigurationId", True)
			End Set
		End Property

		Public Property ImageURL() As String
			Get
				Return m_ImageURL
			End Get
			Set(value As String)
				SetFieldValue2(Of String)(m_ImageURL, value, "ImageURL", True)
			End Set
		End Property

		Public Property Items() As List(Of ImpactPointItem)
			Get
				Return m_Items
			End Get
			Set(value As List(Of ImpactPointItem))
				' Replacing the whole list goes through SetFieldValue2 like any scalar, but adding
				' to or removing from the existing list never calls this setter.
				SetFieldValue2(Of List(Of ImpactPointItem))(m_Items, value, "Items", True)
			End Set
		End Property

		Public Property Name() As String
			Get
				Return m_Name
			End Get
			Set(value As String)
				SetFieldValue2(Of String)(m_Name, value, "Name", True)
			End Set
		End Property

		Public Property RowCount() As Integer
			Get
				Return m_RowCount
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RowCount, value, "RowCount", True)
			End Set
		End Property

		Public Overrides Function ToString() As String
			' Shows the name plus "(new)", "(changed)" or nothing; IsNew is checked first, so a
			' new object never reports "(changed)".
			Return [String].Format("{0} {1}", Name, If(IsNew, "(new)", If(IsChanged, "(changed)", Nothing)))
		End Function

	End Class

	''' <summary>
	''' One placement within an ImpactPoint configuration; its DataTable key columns are
	''' claimvehicleimpactpointconfig_id and claimvehicleimpactpointtype_id, and its ConfigurationId
	''' holds the parent's id.
	''' </summary>
	<Serializable()> _
	<DataContract([Namespace]:="http://www.claimsobjects.example/common/objects/1.0/Claims/Configuration/Vehicle/")> _
	<DataTable("Connection_Diamond", "ClaimVehicleImpactPointConfigItem", "", New String() {"claimvehicleimpactpointconfig_id", "claimvehicleimpactpointtype_id"})> _
	<DataFieldMissing("added_date")> _
	Public Class ImpactPointItem

		Inherits InsTableObject

#Region " Data Elements "

		''' <summary>
		''' 1-based image column index MUST be > 0 for image processing
		''' </summary>
		<DataField("column_index")> _
		<DataMember(Name:="ColumnIndex", EmitDefaultValue:=False)> _
		Protected m_ColumnIndex As Int32

		<DataField("claimvehicleimpactpointconfig_id")> _
		<DataMember(Name:="ConfigurationId", EmitDefaultValue:=False)> _
		Protected m_ConfigurationId As Int32

		<DataField("dscr", True)> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String

		''' <summary>
		''' 1-based image row index MUST be > 0 for image processing
		''' </summary>
		<DataField("row_index")> _
		<DataMember(Name:="RowIndex", EmitDefaultValue:=False)> _
		Protected m_RowIndex As Int32

		<DataField("claimvehicleimpactpointtype_id")> _
		<DataMember(Name:="ImpactPointTypeId", EmitDefaultValue:=False)> _
		Protected m_ImpactPointTypeId As Int32

#End Region

		Public Property ColumnIndex() As Integer
			Get
				Return m_ColumnIndex
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_ColumnIndex, value, "ColumnIndex", True)
			End Set
		End Property

		Public Property ConfigurationId() As Integer
			Get
				Return m_ConfigurationId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_ConfigurationId, value, "ConfigurationId", True)
			End Set
		End Property

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(value As String)
				SetFieldValue2(Of String)(m_Description, value, "Description", True)
			End Set
		End Property

		''' <summary>
		''' True only when both indexes are at least 1: an item at row 2, column 3 qualifies, while
		''' one left at the Int32 default of 0 for either index does not, so callers can pass over
		''' items that have no grid position.
		''' </summary>
		Public ReadOnly Property HasImageCoordinates() As Boolean
			Get
				Return (ColumnIndex > 0 AndAlso RowIndex > 0)
			End Get
		End Property

		Public Property RowIndex() As Integer
			Get
				Return m_RowIndex
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RowIndex, value, "RowIndex", True)
			End Set
		End Property

		Public Property ImpactPointTypeId() As Integer
			Get
				Return m_ImpactPointTypeId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_ImpactPointTypeId, value, "ImpactPointTypeId", True)
			End Set
		End Property

		Public Overrides Function ToString() As String
			' Renders type id, description, row and column, then the state tag with no separating
			' space; for example type 5, "Front", row 2, column 3 on a new item gives "5 Front
			' (R:2,C:3)(new)".
			Return [String].Format("{0} {1} (R:{2},C:{3}){4}", ImpactPointTypeId, Description, RowIndex, ColumnIndex, If(IsNew, "(new)", If(IsChanged, "(changed)", Nothing)))
		End Function

	End Class

End Namespace
