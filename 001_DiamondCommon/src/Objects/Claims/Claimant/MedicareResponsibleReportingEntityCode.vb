' Holds one MedicareResponsibleReportingEntityCode row with an id, a description and two
' timestamps, mapped to the named table and exposed to the data-contract serializer. Setters pass
' every change to the inherited SetFieldValue. The serialization callbacks keep m_Description
' non-Nothing in memory while letting a blank description drop out of the serialized form.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant
	''' <summary>
	''' Claims.Claimant MedicareResponsibleReportingEntityCode object.
	''' </summary>
	<Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataLoader("Connection_Company", "MedicareResponsibleReportingEntityCode"), _
	DataTable("Connection_Company", "MedicareResponsibleReportingEntityCode", "medicareresponsiblereportingentitycode_id", "medicareresponsiblereportingentitycode_id")> _
	Public Class MedicareResponsibleReportingEntityCode
		Inherits InsObject
		''' <summary>
		''' Starting m_Description at String.Empty lets the Description getter call PadLeft on a new
		''' object without a null check.
		''' </summary>
		Public Sub New()
			m_Description = String.Empty
		End Sub

#Region " Field Definitions "
		<DataField("medicareresponsiblereportingentitycode_id"), DataMember(Name:="MedicareResponsibleReportingEntityCodeId", EmitDefaultValue:=False)> _
		Protected m_MedicareResponsibleReportingEntityCodeId As IdValue
		<DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String
		<DataField("pcadded_date"), DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> _
		Protected m_PCAddedDate As InsDateTime
		<Datafield("last_modified_date"), DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> _
		Protected m_LastModifiedDate As InsDateTime
#End Region

#Region " Field Properties "
		Public Property MedicareResponsibleReportingEntityCodeId() As IdValue
			Get
				' Lazy creation means the getter never returns Nothing, and a read assigns the
				' field as a side effect.
				If (m_MedicareResponsibleReportingEntityCodeId Is Nothing) Then
					m_MedicareResponsibleReportingEntityCodeId = New IdValue()
				End If
				Return m_MedicareResponsibleReportingEntityCodeId
			End Get
			Set(value As IdValue)
				SetFieldValue(Of IdValue)(m_MedicareResponsibleReportingEntityCodeId, value, "MedicareResponsibleReportingEntityCodeId", True)
			End Set
		End Property

		Public Property Description() As String
			Get
				' Left-pads with zeros to nine characters: "123" reads as "000000123", empty reads
				' as "000000000", and text of nine or more characters comes back unchanged; the
				' stored field stays unpadded.
				Return m_Description.PadLeft(9, "0"c)
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_Description, value, "Description", True)
			End Set
		End Property

		Public Property PCAddedDate() As InsDateTime
			Get
				Return m_PCAddedDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(Of InsDateTime)(m_PCAddedDate, value, "PCAddedDate", True)
			End Set
		End Property

		Public Property LastModifiedDate() As InsDateTime
			Get
				Return m_LastModifiedDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(Of InsDateTime)(m_LastModifiedDate, value, "LastModifiedDate", True)
			End Set
		End Property

#End Region

#Region " Serialization handlers "
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			' Blank or whitespace-only text becomes Nothing so that, with EmitDefaultValue False,
			' the Description member is left out of the output.
			If (String.IsNullOrWhiteSpace(m_Description) = True) Then
				m_Description = Nothing
			End If
		End Sub
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			' Restores String.Empty once writing ends, so the getter works again; whitespace-only
			' text blanked above comes back empty, not as the original spaces.
			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If
		End Sub
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			' The data-contract serializer skips the constructor, so a Description absent from the
			' input would leave the field Nothing without this.
			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If
		End Sub
#End Region
	End Class
End Namespace
