' Maps one version row of a claim loss type, keyed by loss type id and version id, to a
' serializable object whose setters all pass through the inherited SetFieldValue. The
' serialization hooks keep Description non-Nothing in memory, and Weight is bound to the
' assignment_weight_scale column.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims
	<Serializable()> _
	<DataContract(Name:="ClaimLossTypeVersion", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("connection_company", "ClaimLossTypeVersion", "", {"claimlosstype_id", "version_id"})>
	Public Class ClaimLossTypeVersion
		Inherits InsObject

		<DataField("claimlosstype_id")> _
		<DataMember(Name:="ClaimLossTypeId", EmitDefaultValue:=False)> _
		Protected m_ClaimLossTypeId As IdValue

		<DataField("version_id")> _
		<DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
		Protected m_VersionId As Integer

		<DataField("dscr", True)> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String

		''' <summary>
		''' A Weight of 0 is omitted when serializing and reads back as 0.
		''' </summary>
		<DataField("assignment_weight_scale")> _
		<DataMember(Name:="Weight", EmitDefaultValue:=False)> _
		Protected m_Weight As Decimal

		Public Sub New()

		End Sub

		Public Property ClaimLossTypeId As IdValue
			Get
				' No lazy creation, unlike the id getters in the claim classes: this returns
				' Nothing until an IdValue is assigned or deserialized.
				Return m_ClaimLossTypeId
			End Get
			Set(value As IdValue)
				SetFieldValue(m_ClaimLossTypeId, value, "ClaimLossTypeId", True)
			End Set
		End Property

		Public Property VersionId As Integer
			Get
				Return m_VersionId
			End Get
			Set(value As Integer)
				SetFieldValue(m_VersionId, value, "VersionId", True)
			End Set
		End Property

		Public Property Description As String
			Get
				Return m_Description
			End Get
			Set(value As String)
				SetFieldValue(m_Description, value, "Description", True)
			End Set
		End Property

		Public Property Weight As Decimal
			Get
				Return m_Weight
			End Get
			Set(value As Decimal)
				SetFieldValue(m_Weight, value, "Weight", True)
			End Set
		End Property

#Region "Serialization Methods"
		''' <summary>
		''' A blank Description becomes Nothing so it is left off the wire. OnSerialized and
		''' OnDeserialized then put String.Empty back, so "  " ends as "" on both the sending and
		''' receiving side.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)

			If [String].IsNullOrWhiteSpace(m_Description) Then
				m_Description = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)

			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If
		End Sub
#End Region

	End Class
End Namespace
