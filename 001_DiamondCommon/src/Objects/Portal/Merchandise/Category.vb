' Represents a merchandise category row, keyed by CategoryId and owned by a company, with a name,
' a description, an optional image, active and featured flags, and a table order. Setters route
' through SetFieldValue. Clone copies the row with its key set to 0, and ToString labels it by
' Name. Around serialization, blank Name and Description values are carried as Nothing so that
' they are omitted from the payload; outside that window they hold String.Empty.
Imports System.Drawing
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Configuration

Namespace Objects.Portal.Merchandise
	<Serializable()> _
	<CLSCompliant(True)> _
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/Merchandise/")> _
	<DataTable("Connection_Diamond", "MerchandiseCategory", "merchandisecategory_id", "merchandisecategory_id")> _
	<DataFieldMissing("added_date")> _
	Public Class Category
		Inherits InsTableObject
		Implements Interfaces.IPortalConfigurationObject

#Region " Member Declarations "

		<DataField("active")> _
		<DataMember(Name:="Active", EmitDefaultValue:=False)> _
		Protected m_Active As Boolean

		''' <summary>
		''' Product.CategoryId maps the same merchandisecategory_id column name, which is how a
		''' product points at its category.
		''' </summary>
		<DataField("merchandisecategory_id")> _
		<DataMember(Name:="CategoryId", EmitDefaultValue:=False)> _
		Protected m_CategoryId As Integer

		<DataField("company_id")> _
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
		Protected m_CompanyId As Integer

		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String

		''' <summary>
		''' The image is a raw byte array. Replacing it goes through the Image setter, but changing
		''' the bytes of the existing array does not.
		''' </summary>
		<DataField("merchandise_image")> _
		<DataMember(Name:="Image", EmitDefaultValue:=False)> _
		Protected m_Image() As Byte

		''' <summary>
		''' Because EmitDefaultValue is False, a category that is not featured sends no IsFeatured
		''' member at all and is read back as False.
		''' </summary>
		<DataField("is_featured")> _
		<DataMember(Name:="IsFeatured", EmitDefaultValue:=False)> _
		Protected m_IsFeatured As Boolean

		<DataField("name")> _
		<DataMember(Name:="Name", EmitDefaultValue:=False)> _
		Protected m_Name As String

		<DataField("tableorder")> _
		<DataMember(Name:="TableOrder", EmitDefaultValue:=False)> _
		Protected m_TableOrder As Integer

		''' <summary>
		''' This member has no DataField attribute, so it travels only through the data contract and
		''' is not bound to a column.
		''' </summary>
		<DataMember(Name:="ActionTypeId", EmitDefaultValue:=False)> _
		Protected m_ActionTypeId As ActionType

#End Region

#Region " Property Declarations "

		Public Property ActionTypeId() As ActionType Implements Interfaces.IPortalConfigurationObject.ActionTypeId
			Get
				Return Me.m_ActionTypeId
			End Get
			Set(ByVal value As ActionType)
				Me.SetFieldValue(Me.m_ActionTypeId, value, "ActionTypeId", True)
			End Set
		End Property

		Public Property Active() As Boolean
			Get
				Return Me.m_Active
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Me.m_Active, value, "Active", True)
			End Set
		End Property

		Public Property CategoryId() As Integer
			Get
				Return Me.m_CategoryId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Me.m_CategoryId, value, "CategoryId", True)
			End Set
		End Property

		Public Property CompanyId() As Integer
			Get
				Return Me.m_CompanyId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Me.m_CompanyId, value, "CompanyId", True)
			End Set
		End Property

		Public Property Description() As String
			Get
				Return Me.m_Description
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Me.m_Description, value, "Description", True)
			End Set
		End Property

		Public Property Image() As Byte()
			Get
				Return Me.m_Image
			End Get
			Set(ByVal value() As Byte)
				Me.SetFieldValue(Me.m_Image, value, "Image", True)
			End Set
		End Property

		Public Property IsFeatured() As Boolean
			Get
				Return Me.m_IsFeatured
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Me.m_IsFeatured, value, "IsFeatured", True)
			End Set
		End Property

		Public Property Name() As String
			Get
				Return Me.m_Name
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Me.m_Name, value, "Name", True)
			End Set
		End Property

		Public Property TableOrder() As Integer
			Get
				Return Me.m_TableOrder
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Me.m_TableOrder, value, "TableOrder", True)
			End Set
		End Property

#End Region

#Region " Methods "

		''' <summary>
		''' Shadows hides rather than overrides the base Clone, so only a reference typed as
		''' Category reaches this version. The copy keeps Name, Image, flags and order from the
		''' source, and its CategoryId is reset to 0.
		''' </summary>
		Public Shadows Function Clone() As Category
			Dim _target As New Category
			_target.FillKeepDeepMemoryLocation(Me)
			_target.CategoryId = 0
			Return _target
		End Function

		''' <summary>
		''' This labels the category by Name, not Description. For example, Name "Apparel",
		''' CompanyId 1 and CategoryId 4 on a new record give "Apparel (CompanyId: 1 Id: 4)(new)".
		''' </summary>
		Public Overrides Function ToString() As String
			Return String.Format("{0} (CompanyId: {1} Id: {2}){3}", _
				Me.Name, _
				CompanyId, _
				CategoryId, _
				If(Me.IsNew, "(new)", If(Me.IsChanged, "(changed)", Nothing)))
		End Function

#Region " OnSerializing/Ed/ing Events "

		''' <summary>
		''' Both Description and Name become Nothing when they are empty or whitespace-only, so
		''' neither is emitted. For example, Name "  " is dropped from the payload.
		''' </summary>
		<OnSerializing()> _
		Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_Description) Then
				Me.m_Description = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_Name) Then
				Me.m_Name = Nothing
			End If
		End Sub
		''' <summary>
		''' Refills Nothing strings with String.Empty once serialization ends, so a Name that was "
		''' " before serializing is "" afterwards.
		''' </summary>
		<OnSerialized()> _
		Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Description Is Nothing Then
				Me.m_Description = String.Empty
			End If
			If m_Name Is Nothing Then
				Me.m_Name = String.Empty
			End If
		End Sub
		''' <summary>
		''' Description or Name missing from the payload becomes String.Empty, so the caller never
		''' receives Nothing for either of them.
		''' </summary>
		<OnDeserialized()> _
		Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_Description Is Nothing Then
				Me.m_Description = String.Empty
			End If
			If m_Name Is Nothing Then
				Me.m_Name = String.Empty
			End If
		End Sub

#End Region
#End Region

	End Class
End Namespace
