' Represents one document category row, keyed by DocumentCategoryId, with a company id, a parent
' category id, a sort type id, a table order and a description. Each setter goes through
' SetFieldValue, and Clone copies the row and zeroes its key. The serialization callbacks keep
' Description as Nothing only while the object is being serialized and as String.Empty the rest of
' the time, once it has been serialized or deserialized.
Imports System.Drawing
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Configuration

Namespace Objects.Portal.Library
	<Serializable()> _
	<CLSCompliant(True)> _
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/Libary/")> _
	<DataTable("Connection_Diamond", "DocumentCategory", "documentcategory_id", "documentcategory_id")> _
	<DataFieldMissing("added_date")> _
	Public Class DocumentCategory
		Inherits InsTableObject
		Implements Interfaces.IPortalConfigurationObject

#Region " Member Declarations "

		<DataField("company_id")> _
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
		Protected m_CompanyId As Integer

		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String

		''' <summary>
		''' Document.DocumentCategoryId and DocumentInfo.CategoryId map to this same
		''' documentcategory_id column name.
		''' </summary>
		<DataField("documentcategory_id")> _
		<DataMember(Name:="DocumentCategoryId", EmitDefaultValue:=False)> _
		Protected m_DocumentCategoryId As Integer

		''' <summary>
		''' This is an Integer, so an unset parent reads as 0, and with EmitDefaultValue False a 0
		''' is left out of the payload.
		''' </summary>
		<DataField("parentcategory_id")> _
		<DataMember(Name:="ParentCategoryId", EmitDefaultValue:=False)> _
		Protected m_ParentCategoryId As Integer

		<DataField("documentsorttype_id")> _
		<DataMember(Name:="SortTypeId", EmitDefaultValue:=False)> _
		Protected m_SortTypeId As Integer

		<DataField("tableorder")> _
		<DataMember(Name:="TableOrder", EmitDefaultValue:=False)> _
		Protected m_TableOrder As Integer

		''' <summary>
		''' This member has no DataField attribute, so unlike the other fields it travels only
		''' through the data contract.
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

		Public Property DocumentCategoryId() As Integer
			Get
				Return Me.m_DocumentCategoryId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Me.m_DocumentCategoryId, value, "DocumentCategoryId", True)
			End Set
		End Property

		Public Property ParentCategoryId() As Integer
			Get
				Return Me.m_ParentCategoryId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Me.m_ParentCategoryId, value, "ParentCategoryId", True)
			End Set
		End Property

		Public Property SortTypeId() As Integer
			Get
				Return Me.m_SortTypeId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Me.m_SortTypeId, value, "SortTypeId", True)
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
		''' The class holds no list of documents, so cloning copies only this row's own fields. For
		''' example, cloning category 7 of company 2 gives a copy with DocumentCategoryId 0 and the
		''' same CompanyId, ParentCategoryId, SortTypeId, TableOrder and Description.
		''' </summary>
		Public Shadows Function Clone() As DocumentCategory
			Dim _target As New DocumentCategory
			_target.FillKeepDeepMemoryLocation(Me)
			_target.DocumentCategoryId = 0
			Return _target
		End Function

		''' <summary>
		''' For example, Description "Forms", CompanyId 2 and Id 5 on a changed record give "Forms
		''' (CompanyId: 2 Id: 5)(changed)". A record that is neither new nor changed has no suffix,
		''' because String.Format renders Nothing as empty.
		''' </summary>
		Public Overrides Function ToString() As String
			Return String.Format("{0} (CompanyId: {1} Id: {2}){3}", _
				Description, _
				CompanyId, _
				DocumentCategoryId, _
				If(Me.IsNew, "(new)", If(Me.IsChanged, "(changed)", Nothing)))
		End Function

#Region " OnSerializing/Ed/ing Events "

		''' <summary>
		''' A blank or whitespace-only Description becomes Nothing, so it is omitted from the
		''' payload.
		''' </summary>
		<OnSerializing()> _
		Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_Description) Then
				Me.m_Description = Nothing
			End If
		End Sub
		''' <summary>
		''' Puts String.Empty back after serialization, which means a whitespace-only Description
		''' ends up as "".
		''' </summary>
		<OnSerialized()> _
		Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Description Is Nothing Then
				Me.m_Description = String.Empty
			End If
		End Sub
		''' <summary>
		''' A Description that was absent from the payload is set to String.Empty instead of being
		''' left as Nothing.
		''' </summary>
		<OnDeserialized()> _
		Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_Description Is Nothing Then
				Me.m_Description = String.Empty
			End If
		End Sub

#End Region
#End Region

	End Class
End Namespace
