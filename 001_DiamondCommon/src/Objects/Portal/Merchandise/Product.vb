' Represents a merchandise product row in a category, keyed by ProductId, with its price, item
' number, description and order, plus lists of ProductColor and ProductSize records. The two lists
' have no column mapping; instead, the Children property exposes them by name as InsCollection
' views over the base children. Clone zeroes the product key and the ProductId of each listed
' color and size, detaching the copy and its child records from the source product. The
' serialization callbacks swap blank Description and ItemNumber values between Nothing and
' String.Empty.
Imports System.Drawing
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Configuration

Namespace Objects.Portal.Merchandise
	<Serializable()> _
	<CLSCompliant(True)> _
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/Merchandise/")> _
	<DataTable("Connection_Diamond", "MerchandiseProduct", "merchandiseproduct_id", "merchandiseproduct_id")> _
	<DataFieldMissing("added_date")> _
	<KnownType(GetType(ProductColor))> _
	<KnownType(GetType(ProductSize))> _
	Public Class Product
		Inherits InsTableObject
		Implements Interfaces.IPortalConfigurationObject

#Region " Member Declarations "

		<DataField("active")> _
		<DataMember(Name:="Active", EmitDefaultValue:=False)> _
		Protected m_Active As Boolean

		<DataField("merchandisecategory_id")> _
		<DataMember(Name:="CategoryId", EmitDefaultValue:=False)> _
		Protected m_CategoryId As Integer

		''' <summary>
		''' This list has no DataField attribute, so it is not filled from a product column. It is
		''' reached as a child collection through Children.
		''' </summary>
		<DataMember(Name:="Colors", EmitDefaultValue:=False)> _
		Protected m_Colors As List(Of ProductColor)

		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String

		<DataField("item_number")> _
		<DataMember(Name:="ItemNumber", EmitDefaultValue:=False)> _
		Protected m_ItemNumber As String

		<DataField("price")> _
		<DataMember(Name:="Price", EmitDefaultValue:=False)> _
		Protected m_Price As Decimal

		<DataField("merchandiseproduct_id")> _
		<DataMember(Name:="ProductId", EmitDefaultValue:=False)> _
		Protected m_ProductId As Integer

		<DataMember(Name:="Sizes", EmitDefaultValue:=False)> _
		Protected m_Sizes As List(Of ProductSize)

		<DataField("tableorder")> _
		<DataMember(Name:="TableOrder", EmitDefaultValue:=False)> _
		Protected m_TableOrder As Integer

		<DataMember(Name:="ActionTypeId", EmitDefaultValue:=False)> _
		Protected m_ActionTypeId As ActionType

		''' <summary>
		''' NonSerialized keeps this cache out of formatter serialization, so after deserialization
		''' the field is Nothing and Children rebuilds it on its next read.
		''' </summary>
		<System.NonSerialized()> _
		Private m_Children As Children(Of Product)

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

		''' <summary>
		''' Builds the children wrapper once, on first access, around MyBase.Children and caches it.
		''' Later reads return the same instance, with the "Colors" and "Sizes" entries added to
		''' whatever the base supplies.
		''' </summary>
		Public Overrides ReadOnly Property Children() As Children
			Get
				If Me.m_Children Is Nothing Then
					Me.m_Children = New Children(Of Product)(MyBase.Children)
					' Each entry pairs a name with a getter that converts the list to an
					' InsCollection and a setter that stores y.ToList back through the list
					' property. A write through the setter therefore replaces the list instead of
					' editing it in place.
					Me.m_Children.Add(Of InsCollection(Of ProductColor))(
						"Colors",
						Function(x) x.Colors.ToInsCollection,
						Sub(x, y) x.Colors = y.ToList)
					Me.m_Children.Add(Of InsCollection(Of ProductSize))(
						"Sizes",
						Function(x) x.Sizes.ToInsCollection,
						Sub(x, y) x.Sizes = y.ToList)
				End If
				Return Me.m_Children
			End Get
		End Property

		''' <summary>
		''' Assigning a new list goes through SetFieldValue, but calling Add or Remove on the
		''' existing list does not call this setter.
		''' </summary>
		Public Property Colors() As List(Of ProductColor)
			Get
				Return Me.m_Colors
			End Get
			Set(ByVal value As List(Of ProductColor))
				Me.SetFieldValue(Me.m_Colors, value, "Colors", True)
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

		Public Property ItemNumber() As String
			Get
				Return Me.m_ItemNumber
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Me.m_ItemNumber, value, "ItemNumber", True)
			End Set
		End Property

		Public Property Price() As Decimal
			Get
				Return Me.m_Price
			End Get
			Set(ByVal value As Decimal)
				Me.SetFieldValue(Me.m_Price, value, "Price", True)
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

		Public Property Sizes() As List(Of ProductSize)
			Get
				Return Me.m_Sizes
			End Get
			Set(ByVal value As List(Of ProductSize))
				Me.SetFieldValue(Me.m_Sizes, value, "Sizes", True)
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
		''' Every color and size keeps its own id from the copy; only its ProductId is set to 0. For
		''' example, a product with two colors and three sizes gives a clone with ProductId 0 and
		''' five child records whose ProductId is 0.
		''' </summary>
		Public Shadows Function Clone() As Product
			Dim _target As New Product
			_target.FillKeepDeepMemoryLocation(Me)
			_target.ProductId = 0
			' The loop bounds come from SafeCount rather than Count.
			For i As Integer = 0 To _target.Colors.SafeCount - 1
				_target.Colors(i).ProductId = 0
			Next
			For i As Integer = 0 To _target.Sizes.SafeCount - 1
				_target.Sizes(i).ProductId = 0
			Next

			Return _target
		End Function

		''' <summary>
		''' For example, Description "Polo shirt", CategoryId 4 and ProductId 9 give "Polo shirt
		''' (CategoryId: 4 Id: 9)", followed by "(new)" or "(changed)" when that applies.
		''' </summary>
		Public Overrides Function ToString() As String
			Return String.Format("{0} (CategoryId: {1} Id: {2}){3}", _
				Description, _
				CategoryId, _
				ProductId, _
				If(Me.IsNew, "(new)", If(Me.IsChanged, "(changed)", Nothing)))
		End Function

#Region " OnSerializing/Ed/ing Events "

		''' <summary>
		''' Blank or whitespace-only Description and ItemNumber become Nothing, so neither is
		''' emitted.
		''' </summary>
		<OnSerializing()> _
		Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_Description) Then
				Me.m_Description = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_ItemNumber) Then
				Me.m_ItemNumber = Nothing
			End If
		End Sub
		''' <summary>
		''' Once serialization ends, both strings go back to String.Empty where they were Nothing.
		''' </summary>
		<OnSerialized()> _
		Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Description Is Nothing Then
				Me.m_Description = String.Empty
			End If
			If m_ItemNumber Is Nothing Then
				Me.m_ItemNumber = String.Empty
			End If
		End Sub
		''' <summary>
		''' A Description or ItemNumber absent from the payload is set to String.Empty.
		''' </summary>
		<OnDeserialized()> _
		Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_Description Is Nothing Then
				Me.m_Description = String.Empty
			End If
			If m_ItemNumber Is Nothing Then
				Me.m_ItemNumber = String.Empty
			End If
		End Sub

#End Region
#End Region

	End Class
End Namespace
