Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty.EARS

	''' <summary>
	''' Represents the data found in the EARSNationalCode table in the database.
	''' </summary>
	<Serializable()> _
	<System.Runtime.Serialization.DataContractAttribute(Name:="EARSNationalCode", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<Diamond.Common.Attributes.DataTable("Connection_Company", "EARSNationalCode", "", New String() {"earsnationalcode_id"})> _
	<DataFieldMissing("added_date")> _
	Public Class NationalCode
		Inherits InsObject

#Region " Protected Member Variables "
		<System.Runtime.Serialization.DataMemberAttribute(Name:="Description", EmitDefaultValue:=False), DataField("dscr")> _
		Protected m_Description As String

		''' <summary>
		''' NationalCodeId maps to earsnationalcode_id, the column the DataTable attribute names. An
		''' Id of 0 is omitted from the payload and reads back as 0.
		''' </summary>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="NationalCodeId", EmitDefaultValue:=False), DataField("earsnationalcode_id")> _
		Protected m_NationalCodeId As Int32
#End Region

		''' <summary>
		''' Creates a new instance of the NationalCode class.
		''' </summary>
		Public Sub New()
			' No Description is set here, so a new instance holds Nothing until it is assigned or
			' serialized.
			MyBase.New()
		End Sub

#Region " Public Properties "
		''' <summary>
		''' Gets or sets the Description.
		''' </summary>
		''' <value>The Description.</value>
		''' <returns>The Description.</returns>
		Public Property Description() As String
			Get
				Return Me.m_Description
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_Description, value, "Description", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the National Code ID.
		''' </summary>
		''' <value>The National Code ID.</value>
		''' <returns>The National Code ID.</returns>
		Public Property NationalCodeId() As Int32
			Get
				Return Me.m_NationalCodeId
			End Get
			Set(ByVal value As Int32)
				Me.SetFieldValue(Of Int32)(Me.m_NationalCodeId, value, "NationalCodeId", True)
			End Set
		End Property
#End Region

#Region "Serialization"
		''' <summary>
		''' Provides special modifications to the object before it is serialized.
		''' </summary>
		''' <param name="context">Represents the StreamingContext.</param>
		<System.Runtime.Serialization.OnSerializingAttribute()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' A blank or whitespace-only Description becomes Nothing so that
			' EmitDefaultValue:=False leaves it out of the payload.
			Me.m_Description = If(String.IsNullOrWhiteSpace(Me.m_Description), Nothing, Me.m_Description)
		End Sub

		''' <summary>
		''' Provides special modifications to the object after it has been serialized.
		''' </summary>
		''' <param name="context">Represents the StreamingContext.</param>
		<System.Runtime.Serialization.OnSerializedAttribute()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' Restores String.Empty after writing, so a whitespace-only Description is left as ""
			' rather than its original value.
			If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
		End Sub

		''' <summary>
		''' Provides special modifications to the object after it has been deserialized.
		''' </summary>
		''' <param name="context">Represents the StreamingContext.</param>
		<System.Runtime.Serialization.OnDeserializedAttribute()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' An omitted Description arrives as Nothing and is replaced, so after deserialization
			' Description is never Nothing.
			If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
		End Sub
#End Region

	End Class

End Namespace
