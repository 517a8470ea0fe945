' Serializable record for one merchandise category: id, name, description, image bytes, active
' flag, display order and two timestamps, each field tagged with a DataField source name and a
' DataMember wire name. The three serialization callbacks keep Name and Dscr in step. They drop
' blank strings from the output and leave empty strings rather than Nothing in memory after
' serializing or deserializing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace MerchandiseService
    <DataContract()>
    Public Class MerchandiseCategoryItem
        Inherits InsObject

#Region " Private data "
		''' <summary>
		''' All members use EmitDefaultValue False, so zero ids, False flags, DateTime.MinValue
		''' dates and Nothing strings or image arrays are left out of the message and come back as
		''' those same defaults.
		''' </summary>
		<DataField("merchandisecategory_id")> <DataMember(Name:="MerchandiseCategoryId", EmitDefaultValue:=False)> Private m_MerchandiseCategoryId As Integer
		<DataField("name")> <DataMember(Name:="Name", EmitDefaultValue:=False)> Private m_Name As String
		<DataField("dscr")> <DataMember(Name:="Dscr", EmitDefaultValue:=False)> Private m_Dscr As String
		<DataField("merchandise_image")> <DataMember(Name:="MerchandiseImage", EmitDefaultValue:=False)> Private m_MerchandiseImage As Byte()
		<DataField("active")> <DataMember(Name:="Active", EmitDefaultValue:=False)> Private m_Active As Boolean
		<DataField("tableorder")> <DataMember(Name:="TableOrder", EmitDefaultValue:=False)> Private m_TableOrder As Integer
		<DataField("pcadded_date")> <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> Private m_PCAddedDate As DateTime
		<DataField("last_modified_date")> <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> Private m_LastModifiedDate As DateTime
#End Region ' Private data
	
#Region " Public methods -- Contract "
		Public Property MerchandiseCategoryId As Integer
			Get
				Return m_MerchandiseCategoryId
			End Get
			Set(ByVal value As Integer)
				m_MerchandiseCategoryId = value
			End Set
		End Property

		Public Property Name As String
			Get
				Return m_Name
			End Get
			Set(ByVal value As String)
				m_Name = value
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

		Public Property MerchandiseImage As Byte()
			Get
				Return m_MerchandiseImage
			End Get
			Set(ByVal value As Byte())
				m_MerchandiseImage = value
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
		''' Turns empty or whitespace-only Name and Dscr into Nothing so that, with EmitDefaultValue
		''' False, they are omitted; for example, a Name of "  " is not written at all.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
			If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
		End Sub

		''' <summary>
		''' Runs after writing and puts empty strings back in place of Nothing, so a Name that was "
		''' " reads as "" afterwards; serializing therefore changes the object's own values.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Name Is Nothing Then m_Name = String.Empty
			If m_Dscr Is Nothing Then m_Dscr = String.Empty
		End Sub

		''' <summary>
		''' A Name or Dscr missing from the message stays Nothing after deserialization; this sets
		''' it to String.Empty so readers see "" rather than Nothing.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_Name Is Nothing Then m_Name = String.Empty
			If m_Dscr Is Nothing Then m_Dscr = String.Empty
		End Sub
#End Region ' Serialization Methods
	End Class
End Namespace
