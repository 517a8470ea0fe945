' Serializable record for one merchandise product, holding its id, owning category id,
' description, item number, price, display order, active flag and two timestamps. The
' serialization callbacks treat the two string fields, Dscr and ItemNumber, together. Blank values
' become Nothing so they are omitted while writing, and Nothing becomes an empty string after
' writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace MerchandiseService
    <DataContract()>
    Public Class MerchandiseProductItem
        Inherits InsObject

#Region " Private data "
		''' <summary>
		''' Every member sets EmitDefaultValue False, so a default value such as 0, False or
		''' DateTime.MinValue is left off the wire and is restored as that same default on the other
		''' side.
		''' </summary>
		<DataField("merchandiseproduct_id")> <DataMember(Name:="MerchandiseProductId", EmitDefaultValue:=False)> Private m_MerchandiseProductId As Integer
		<DataField("merchandisecategory_id")> <DataMember(Name:="MerchandiseCategoryId", EmitDefaultValue:=False)> Private m_MerchandiseCategoryId As Integer
		<DataField("dscr")> <DataMember(Name:="Dscr", EmitDefaultValue:=False)> Private m_Dscr As String
		<DataField("item_number")> <DataMember(Name:="ItemNumber", EmitDefaultValue:=False)> Private m_ItemNumber As String
		''' <summary>
		''' A Price of 0 is a default and is not emitted; the receiver still reads 0, so a zero
		''' price and an absent price look the same.
		''' </summary>
		<DataField("price")> <DataMember(Name:="Price", EmitDefaultValue:=False)> Private m_Price As Decimal
		<DataField("tableorder")> <DataMember(Name:="TableOrder", EmitDefaultValue:=False)> Private m_TableOrder As Integer
		''' <summary>
		''' Likewise, an Active of False is omitted, and the receiver's field keeps False.
		''' </summary>
		<DataField("active")> <DataMember(Name:="Active", EmitDefaultValue:=False)> Private m_Active As Boolean
		<DataField("pcadded_date")> <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> Private m_PCAddedDate As DateTime
		<DataField("last_modified_date")> <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> Private m_LastModifiedDate As DateTime
#End Region ' Private data
	
#Region " Public methods -- Contract "
		Public Property MerchandiseProductId As Integer
			Get
				Return m_MerchandiseProductId
			End Get
			Set(ByVal value As Integer)
				m_MerchandiseProductId = value
			End Set
		End Property

		Public Property MerchandiseCategoryId As Integer
			Get
				Return m_MerchandiseCategoryId
			End Get
			Set(ByVal value As Integer)
				m_MerchandiseCategoryId = value
			End Set
		End Property

		Public Property Dscr As String
			Get
				Return m_Dscr
			End Get
			Set(ByVal value As String)
				m_Dscr = value
			End Set
		End Property

		Public Property ItemNumber As String
			Get
				Return m_ItemNumber
			End Get
			Set(ByVal value As String)
				m_ItemNumber = value
			End Set
		End Property

		Public Property Price As Decimal
			Get
				Return m_Price
			End Get
			Set(ByVal value As Decimal)
				m_Price = value
			End Set
		End Property

		Public Property TableOrder As Integer
			Get
				Return m_TableOrder
			End Get
			Set(ByVal value As Integer)
				m_TableOrder = value
			End Set
		End Property

		Public Property Active As Boolean
			Get
				Return m_Active
			End Get
			Set(ByVal value As Boolean)
				m_Active = value
			End Set
		End Property

		Public Property PCAddedDate As DateTime
			Get
				Return m_PCAddedDate
			End Get
			Set(ByVal value As DateTime)
				m_PCAddedDate = value
			End Set
		End Property

		Public Property LastModifiedDate As DateTime
			Get
				Return m_LastModifiedDate
			End Get
			Set(ByVal value As DateTime)
				m_LastModifiedDate = value
			End Set
		End Property
#End Region ' Public methods -- Contract
	
#Region " Serialization Methods "
		''' <summary>
		''' For example, an ItemNumber of "   " becomes Nothing and is not written, while "A1" is
		''' kept unchanged.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
			If String.IsNullOrWhiteSpace(m_ItemNumber) Then m_ItemNumber = Nothing
		End Sub

		''' <summary>
		''' After writing, both strings go back to "" if they were Nothing, so a whitespace
		''' ItemNumber ends up as "" on the sending object too.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Dscr Is Nothing Then m_Dscr = String.Empty
			If m_ItemNumber Is Nothing Then m_ItemNumber = String.Empty
		End Sub

		''' <summary>
		''' Strings missing from the message arrive as Nothing; setting them to "" means readers of
		''' Dscr and ItemNumber get an empty string instead.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_Dscr Is Nothing Then m_Dscr = String.Empty
			If m_ItemNumber Is Nothing Then m_ItemNumber = String.Empty
		End Sub
#End Region ' Serialization Methods
	End Class
End Namespace
