' Represents one colour option of a merchandise product, stored in its own table and keyed by
' ProductColorId, with ProductId pointing at the owning product, a description and a table order.
' Product holds these records in its Colors list and exposes them as the "Colors" child
' collection. Setters go through SetFieldValue. Clone copies the record and zeroes only its own
' key, and the serialization callbacks keep Description as Nothing while serializing and as
' String.Empty otherwise.
Imports System.Drawing
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Configuration

Namespace Objects.Portal.Merchandise
	<Serializable()> _
	<CLSCompliant(True)> _
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/Merchandise/")> _
	<DataTable("Connection_Diamond", "MerchandiseProductColor", "merchandiseproductcolor_id", "merchandiseproductcolor_id")> _
	<DataFieldMissing("added_date")> _
	Public Class ProductColor
		Inherits InsTableObject
		Implements Interfaces.IPortalConfigurationObject

#Region " Member Declarations "

		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String

		<DataField("merchandiseproductcolor_id")> _
		<DataMember(Name:="ProductColorId", EmitDefaultValue:=False)> _
		Protected m_ProductColorId As Integer

		''' <summary>
		''' This links the colour to Product.ProductId. Product.Clone sets it to 0 on each colour in
		''' the cloned product's list.
		''' </summary>
		<DataField("merchandiseproduct_id")> _
		<DataMember(Name:="ProductId", EmitDefaultValue:=False)> _
		Protected m_ProductId As Integer

		<DataField("tableorder")> _
		<DataMember(Name:="TableOrder", EmitDefaultValue:=False)> _
		Protected m_TableOrder As Integer

		''' <summary>
		''' This member has no DataField attribute, so it moves only through the data contract and
		''' has no column.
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

		Public Property Description() As String
			Get
				Return Me.m_Description
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Me.m_Description, value, "Description", True)
			End Set
		End Property

		Public Property ProductColorId() As Integer
			Get
				Return Me.m_ProductColorId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Me.m_ProductColorId, value, "ProductColorId", True)
			End Set
		End Property

		Public Property ProductId() As Integer
			Get
				Return Me.m_ProductId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Me.m_ProductId, value, "ProductId", True)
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
		''' Only ProductColorId is reset, and ProductId keeps the copied value, so a colour cloned
		''' on its own still points at the same product. This differs from Product.Clone, which
		''' zeroes the ProductId of the colours in its list.
		''' </summary>
		Public Shadows Function Clone() As ProductColor
			Dim _target As New ProductColor
			_target.FillKeepDeepMemoryLocation(Me)
			_target.ProductColorId = 0
			Return _target
		End Function

		''' <summary>
		''' For example, Description "Navy", ProductId 9 and ProductColorId 21 on a changed record
		''' give "Navy (ProductId: 9 Id: 21)(changed)".
		''' </summary>
		Public Overrides Function ToString() As String
			Return String.Format("{0} (ProductId: {1} Id: {2}){3}", _
				Description, _
				ProductId, _
				ProductColorId, _
				If(Me.IsNew, "(new)", If(Me.IsChanged, "(changed)", Nothing)))
		End Function

#Region " OnSerializing/Ed/ing Events "

		''' <summary>
		''' A blank or whitespace-only Description becomes Nothing, so the member is omitted from
		''' the payload.
		''' </summary>
		<OnSerializing()> _
		Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_Description) Then
				Me.m_Description = Nothing
			End If
		End Sub
		''' <summary>
		''' Restores String.Empty after serialization, so a Description of "  " reads as "" from
		''' then on.
		''' </summary>
		<OnSerialized()> _
		Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Description Is Nothing Then
				Me.m_Description = String.Empty
			End If
		End Sub
		''' <summary>
		''' A Description missing from the payload arrives as Nothing and is replaced by
		''' String.Empty.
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
