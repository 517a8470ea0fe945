' Data contract returning seven InsCollection lists of assignment lookup items: severities,
' territories, loss types, tracking types, coverage codes, sub-coverage codes and structure types.
' Each list sits in a field that the serializer reads and writes directly. Each property creates
' its list on first read, so callers can add items without a null check. A list nobody touched
' stays Nothing and is omitted from the message. A list that was read, even if left empty, is
' sent.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadAssignmentDisplayData
	''' <summary>
	''' KnownType registers these item types with the serializer so it can resolve them when they
	''' appear under a less specific declared type.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(Objects.Claims.AssignmentSeverity))> _
	<KnownType(GetType(Objects.Claims.AssignmentLossType))> _
	Public Class ResponseData
		Inherits ResponseDataBase
				
		#Region " Data Members "

		''' <summary>
		''' EmitDefaultValue False applies to every list here: a Nothing field is not written, and
		''' on the receiving side it stays Nothing until its getter runs.
		''' </summary>
		<DataMember(Name := "AssignmentSeverities", EmitDefaultValue := False)> Private m_AssignmentSeverities As InsCollection(Of Claims.AssignmentSeverity)
		<DataMember(Name := "AssignmentTerritories", EmitDefaultValue := False)> Private m_AssignmentTerritories As InsCollection(Of Claims.AssignmentTerritory)
		<DataMember(Name := "AssignmentLossTypes", EmitDefaultValue := False)> Private m_AssignmentLossTypes As InsCollection(Of Claims.AssignmentLossType)
		<DataMember(Name := "AssignmentTrackingTypes", EmitDefaultValue := False)> Private m_AssignmentTrackingTypes As InsCollection(Of Claims.AssignmentTrackingType)
		<DataMember(Name := "AssignmentCoverageCodes", EmitDefaultValue := False)> Private m_AssignmentCoverageCodes As InsCollection(Of Claims.AssignmentCoverageCode)
		<DataMember(Name := "AssignmentSubCoverageCodes", EmitDefaultValue := False)> Private m_AssignmentSubCoverageCodes As InsCollection(Of Claims.AssignmentSubCoverageCode)
		<DataMember(Name := "AssignmentStructureTypes", EmitDefaultValue := False)> Private m_AssignmentStructureTypes As InsCollection(Of Claims.AssignmentStructureType)

		#End Region ' Data Members

		#Region " Data Properties "

		Public Property AssignmentSeverities() As InsCollection(Of Claims.AssignmentSeverity)
			Get
				' This creates and stores an empty list when the field is Nothing. A setter given
				' Nothing is undone by the next read, so the getter never returns Nothing.
				If m_AssignmentSeverities Is Nothing Then m_AssignmentSeverities = New InsCollection(Of Claims.AssignmentSeverity)
				Return m_AssignmentSeverities
			End Get
			Set(ByVal value As InsCollection(Of Claims.AssignmentSeverity))
				m_AssignmentSeverities = value
			End Set
		End Property

		Public Property AssignmentTerritories() As InsCollection(Of Claims.AssignmentTerritory)
			Get
				' This uses the same lazy creation as AssignmentSeverities, so reading it makes
				' the territories list go on the wire.
				If m_AssignmentTerritories Is Nothing Then m_AssignmentTerritories = New InsCollection(Of Claims.AssignmentTerritory)
				Return m_AssignmentTerritories
			End Get
			Set(ByVal value As InsCollection(Of Claims.AssignmentTerritory))
				m_AssignmentTerritories = value
			End Set
		End Property

		Public Property AssignmentLossTypes() As InsCollection(Of Claims.AssignmentLossType)
			Get
				' This is lazily created like the other lists; reading it before serialization
				' sends an empty loss type list.
				If m_AssignmentLossTypes Is Nothing Then m_AssignmentLossTypes = New InsCollection(Of Claims.AssignmentLossType)
				Return m_AssignmentLossTypes
			End Get
			Set(ByVal value As InsCollection(Of Claims.AssignmentLossType))
				m_AssignmentLossTypes = value
			End Set
		End Property

		Public Property AssignmentTrackingTypes() As InsCollection(Of Claims.AssignmentTrackingType)
			Get
				' This is lazily created like the other lists; reading it before serialization
				' sends an empty tracking type list.
				If m_AssignmentTrackingTypes Is Nothing Then m_AssignmentTrackingTypes = New InsCollection(Of Claims.AssignmentTrackingType)
				Return m_AssignmentTrackingTypes
			End Get
			Set(ByVal value As InsCollection(Of Claims.AssignmentTrackingType))
				m_AssignmentTrackingTypes = value
			End Set
		End Property

		Public Property AssignmentCoverageCodes() As InsCollection(Of Claims.AssignmentCoverageCode)
			Get
				' This is lazily created like the other lists; reading it before serialization
				' sends an empty coverage code list.
				If m_AssignmentCoverageCodes Is Nothing Then m_AssignmentCoverageCodes = New InsCollection(Of Claims.AssignmentCoverageCode)
				Return m_AssignmentCoverageCodes
			End Get
			Set(ByVal value As InsCollection(Of Claims.AssignmentCoverageCode))
				m_AssignmentCoverageCodes = value
			End Set
		End Property

		Public Property AssignmentSubCoverageCodes() As InsCollection(Of Claims.AssignmentSubCoverageCode)
			Get
				' This is lazily created like the other lists; reading it before serialization
				' sends an empty sub-coverage code list.
				If m_AssignmentSubCoverageCodes Is Nothing Then m_AssignmentSubCoverageCodes = New InsCollection(Of Claims.AssignmentSubCoverageCode)
				Return m_AssignmentSubCoverageCodes
			End Get
			Set(ByVal value As InsCollection(Of Claims.AssignmentSubCoverageCode))
				m_AssignmentSubCoverageCodes = value
			End Set
		End Property

		Public Property AssignmentStructureTypes() As InsCollection(Of Claims.AssignmentStructureType)
			Get
				' This is lazily created like the other lists; reading it before serialization
				' sends an empty structure type list.
				If m_AssignmentStructureTypes Is Nothing Then m_AssignmentStructureTypes = New InsCollection(Of Claims.AssignmentStructureType)
				Return m_AssignmentStructureTypes
			End Get
			Set(ByVal value As InsCollection(Of Claims.AssignmentStructureType))
				m_AssignmentStructureTypes = value
			End Set
		End Property

		#End Region ' Data Properties

		#Region " Data Serialization "

		<OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub

		<OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

		<OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub

		#End Region ' Data Serialization

	End Class
End Namespace
