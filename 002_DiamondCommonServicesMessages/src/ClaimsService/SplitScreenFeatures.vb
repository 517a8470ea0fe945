' Describes one claim feature for split screen use: its number, description, depreciable flag and
' deductibles. Description and Deductibles are never Nothing when read through their getters.
' Three serialization hooks keep blank descriptions out of the message and restore them to empty
' strings afterwards.
Imports System.Runtime.Serialization

Namespace ClaimsService
	''' <summary>
	''' This class returns back the Feature identifiers to be used to facilitate the Split Screen functionality
	''' </summary>
	<Serializable()> _
<KnownType(GetType(Common.Objects.Claims.ClaimDeductible))> _
	<DataContract()> _
	Public Class SplitScreenFeatures
		Inherits Common.Objects.InsObject

		<DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> Private m_ClaimFeatureNum As Integer
		<DataMember(Name:="Description", EmitDefaultValue:=False)> Private m_Description As String
		<DataMember(Name:="IsDepreciable", EmitDefaultValue:=False)> Private m_IsDepreciable As Boolean
		<DataMember(Name:="Deductibles", EmitDefaultValue:=False)> Private m_Deductibles As Common.Objects.InsCollection(Of Common.Objects.Claims.ClaimDeductible)

		Public Property ClaimFeatureNum() As Integer
			Get
				Return m_ClaimFeatureNum
			End Get
			Set(ByVal value As Integer)
				m_ClaimFeatureNum = value
			End Set
		End Property

		Public Property Description() As String
			Get
				If m_Description Is Nothing Then
					m_Description = String.Empty
				End If
				Return m_Description
			End Get
			Set(ByVal value As String)
				m_Description = value
			End Set
		End Property

		Public Property IsDepreciable() As Boolean
			Get
				Return m_IsDepreciable
			End Get
			Set(ByVal value As Boolean)
				m_IsDepreciable = value
			End Set
		End Property

		Public Property Deductibles() As Common.Objects.InsCollection(Of Common.Objects.Claims.ClaimDeductible)
			Get
				' Creates an empty collection on first read, so callers can add deductibles
				' without checking for Nothing.
				If m_Deductibles Is Nothing Then
					m_Deductibles = New Common.Objects.InsCollection(Of Common.Objects.Claims.ClaimDeductible)()
				End If
				Return m_Deductibles
			End Get
			Set(ByVal value As Common.Objects.InsCollection(Of Common.Objects.Claims.ClaimDeductible))
				m_Deductibles = value
			End Set
		End Property
		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Blank or whitespace text becomes Nothing so that EmitDefaultValue False drops it
			' from the message; for example "   " is not sent at all.
			If String.IsNullOrWhiteSpace(m_Description) Then
				m_Description = Nothing
			End If
		End Sub

		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Puts String.Empty back after writing, so a whitespace-only description on the sender
			' ends up as an empty string, not its original spaces.
			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If
		End Sub

		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' A missing Description element leaves the field Nothing after deserializing; this
			' replaces it with String.Empty.
			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If
		End Sub
	End Class
End Namespace
