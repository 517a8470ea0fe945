' Serializable record for one color option of a merchandise product, linked to its product by
' MerchandiseProductId and ordered by TableOrder. Dscr is its only string field, so the callbacks
' handle just that one: blank values are omitted while writing, and Nothing becomes an empty
' string after writing or reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace MerchandiseService
    <DataContract()>
    Public Class MerchandiseProductColorItem
        Inherits InsObject

#Region " Private data "
		''' <summary>
		''' With EmitDefaultValue False on every member, a color id or product id of 0 is omitted
		''' from the message and reads back as 0.
		''' </summary>
		<DataField("merchandiseproductcolor_id")> <DataMember(Name:="MerchandiseProductColorId", EmitDefaultValue:=False)> Private m_MerchandiseProductColorId As Integer
		<DataField("merchandiseproduct_id")> <DataMember(Name:="MerchandiseProductId", EmitDefaultValue:=False)> Private m_MerchandiseProductId As Integer
		<DataField("dscr")> <DataMember(Name:="Dscr", EmitDefaultValue:=False)> Private m_Dscr As String
		<DataField("tableorder")> <DataMember(Name:="TableOrder", EmitDefaultValue:=False)> Private m_TableOrder As Integer
		''' <summary>
		''' An unset DateTime equals DateTime.MinValue, its default, so it is left out and
		''' deserializes back to that same value.
		''' </summary>
		<DataField("pcadded_date")> <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> Private m_PCAddedDate As DateTime
		<DataField("last_modified_date")> <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> Private m_LastModifiedDate As DateTime
#End Region ' Private data
	
#Region " Public methods -- Contract "
		Public Property MerchandiseProductColorId As Integer
			Get
				Return m_MerchandiseProductColorId
			End Get
			Set(ByVal value As Integer)
				m_MerchandiseProductColorId = value
			End Set
		End Property

		Public Property MerchandiseProductId As Integer
			Get
				Return m_MerchandiseProductId
			End Get
			Set(ByVal value As Integer)
				m_MerchandiseProductId = value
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

		Public Property TableOrder As Integer
			Get
				Return m_TableOrder
			End Get
			Set(ByVal value As Integer)
				m_TableOrder = value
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
		''' A Dscr of "" or all spaces becomes Nothing here so the serializer skips it.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
		End Sub

		''' <summary>
		''' Restores Dscr to "" once writing is done, so the object is left with an empty string,
		''' not its former whitespace.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Dscr Is Nothing Then m_Dscr = String.Empty
		End Sub

		''' <summary>
		''' A Dscr absent from incoming data is Nothing at this point and is set to "".
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_Dscr Is Nothing Then m_Dscr = String.Empty
		End Sub
#End Region ' Serialization Methods
	End Class
End Namespace
