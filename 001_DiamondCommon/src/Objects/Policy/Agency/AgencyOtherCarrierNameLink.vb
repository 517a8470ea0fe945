' Links an agency to a name with a volume amount; unlike the producer link classes, both ids here
' are strings. It derives from InsObject and sends changes through SetFieldValue. Its
' serialization callbacks swap blank ids to Nothing before writing, and back to String.Empty after
' writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "agencyothercarriernamelink", "", "agency_id,name_id")>
	Public Class AgencyOtherCarrierNameLink
		Inherits InsObject

#Region " Fields "

		<DataField("agency_id")>
		<DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
		Protected m_AgencyId As String

		<DataField("name_id")>
		<DataMember(Name:="NameId", EmitDefaultValue:=False)>
		Protected m_NameId As String

		''' <summary>
		''' A volume of 0 is omitted when written and reads back as 0.
		''' </summary>
		<DataField("volume")>
		<DataMember(Name:="Volume", EmitDefaultValue:=False)>
		Protected m_Volume As Decimal

#End Region

#Region " Public Properties "

		Public Property AgencyId() As String
			Get
				Return m_AgencyId
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_AgencyId, value, "AgencyId", True)
			End Set
		End Property

		Public Property NameId() As String
			Get
				Return m_NameId
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_NameId, value, "NameId", True)
			End Set
		End Property

		Public Property Volume() As Decimal
			Get
				Return m_Volume
			End Get
			Set(ByVal value As Decimal)
				Me.SetFieldValue(Of Decimal)(Me.m_Volume, value, "Volume", True)
			End Set
		End Property

#End Region

#Region " Serialization / Deserialization "

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

			' Whitespace-only ids become Nothing so that EmitDefaultValue False keeps them out of
			' the output.
			If String.IsNullOrWhiteSpace(m_AgencyId) Then
				m_AgencyId = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_NameId) Then
				m_NameId = Nothing
			End If

		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

			' Restores String.Empty after writing, so an id of "  " becomes String.Empty rather
			' than its original spaces.
			If m_AgencyId Is Nothing Then
				m_AgencyId = String.Empty
			End If

			If m_NameId Is Nothing Then
				m_NameId = String.Empty
			End If

		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

			' Ids missing from the input stay Nothing after reading and become String.Empty here.
			If m_AgencyId Is Nothing Then
				m_AgencyId = String.Empty
			End If

			If m_NameId Is Nothing Then
				m_NameId = String.Empty
			End If
		End Sub

#End Region

	End Class
End Namespace
