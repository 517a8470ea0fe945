' Carries the flat, column-mapped form of a claim witness: each field is tied both to a data
' contract member and, through DataField, to a column name such as claimwitness_num, and each
' setter passes the value to the inherited SetFieldValue. Three serialization callbacks keep
' Remarks as String.Empty in memory while leaving a blank value out of the serialized output.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Witness

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimWitnessListItem")>
	Public Class WitnessList
		Inherits ClaimEntity

#Region "Definitions"

		<DataMember(Name:="WitnessNum", EmitDefaultValue:=False)>
		<DataField("claimwitness_num")>
		Protected m_WitnessNum As Integer

		<DataMember(Name:="ClaimLnWitnessNum", EmitDefaultValue:=False)>
		<DataField("claimlnwitness_num")>
		Protected m_ClaimLnWitnessNum As Integer

		<DataMember(Name:="IncidentRelationshipId", EmitDefaultValue:=False)>
		<DataField("claimwitnessincidentrelationship_id")>
		Protected m_IncidentRelationshipId As Integer

		''' <summary>
		''' With EmitDefaultValue False a False Enabled, like a zero in any integer field here, is
		''' not written, and a reader that finds it missing keeps the default, so False and absent
		''' cannot be told apart.
		''' </summary>
		<DataMember(Name:="Enabled", EmitDefaultValue:=False)>
		<DataField("enabled")>
		Protected m_Enabled As Boolean

		<DataMember(Name:="FavorableYesNoId", EmitDefaultValue:=False)>
		<DataField("favorable_yesno_id")>
		Protected m_FavorableYesNoId As Integer

		<DataMember(Name:="RelationshipId", EmitDefaultValue:=False)>
		<DataField("relationship_id")>
		Protected m_RelationshipId As Integer

		<DataMember(Name:="Remarks", EmitDefaultValue:=False)>
		<DataField("remarks")>
		Protected m_Remarks As String

#End Region
#Region "Properties"

		Public Property WitnessNum() As Integer
			Get
				Return m_WitnessNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_WitnessNum, value, "WitnessNum", True)
			End Set
		End Property

		Public Property ClaimLnWitnessNum() As Integer
			Get
				Return m_ClaimLnWitnessNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_ClaimLnWitnessNum, value, "ClaimLnWitnessNum", True)
			End Set
		End Property

		Public Property IncidentRelationshipId() As Integer
			Get
				Return m_IncidentRelationshipId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_IncidentRelationshipId, value, "IncidentRelationshipId", True)
			End Set
		End Property

		Public Property Enabled() As Boolean
			Get
				Return m_Enabled
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_Enabled, value, "Enabled", True)
			End Set
		End Property

		Public Property FavorableYesNoId() As Integer
			Get
				Return m_FavorableYesNoId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_FavorableYesNoId, value, "FavorableYesNoId", True)
			End Set
		End Property

		Public Property RelationshipId() As Integer
			Get
				Return m_RelationshipId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_RelationshipId, value, "RelationshipId", True)
			End Set
		End Property

		Public Property Remarks() As String
			Get
				Return m_Remarks
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_Remarks, value, "Remarks", True)
			End Set
		End Property

#End Region
#Region "Serialization"

		''' <summary>
		''' Runs just before writing: a Nothing, empty or whitespace-only Remarks becomes Nothing so
		''' EmitDefaultValue drops it; for example "  " is not sent at all.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Remarks) Then m_Remarks = Nothing
		End Sub

		''' <summary>
		''' Runs after writing and puts back String.Empty, so a whitespace value such as "  " leaves
		''' serialization as "" rather than its original text.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Remarks Is Nothing Then m_Remarks = String.Empty
		End Sub

		''' <summary>
		''' A payload without Remarks leaves the field Nothing; this restores String.Empty so
		''' callers reading the property after deserialization get an empty string.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_Remarks Is Nothing Then m_Remarks = String.Empty
		End Sub

#End Region

	End Class
End Namespace
