' Holds one versioned row of condition-type data: a type id, a level id, aircraft type and use
' ids, and a default text. The LoadObjectSpecificFromDataRow override copies these out of a
' DataRow, and plain read/write properties expose them. Serializers use the DataMember Name
' strings, not the field names, so a field can be renamed freely, but changing a Name changes what
' the other side of the serializer expects. The three constructors only forward to the base class.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace VersionData

	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ConditionType

		Inherits GenericVersionObject

#Region " Class Level Declarations " '=======================================

		''' <summary>
		''' These fields are Protected, unlike the single-id classes beside this one, so a derived
		''' class can write them directly without going through the properties.
		''' </summary>
		<DataMember([Name]:="ConditionTypeId")> _
		Protected m_ConditionTypeId As Integer

		<DataMember([Name]:="ConditionLevelId")> _
		Protected m_ConditionLevelId As Integer

		<DataMember([Name]:="DefaultText")> _
		Protected m_DefaultText As String

		<DataMember([Name]:="AircraftTypeId")> _
		Protected m_AircraftTypeId As Integer

		<DataMember([Name]:="AircraftUseTypeId")> _
		Protected m_AircraftUseTypeId As Integer

#End Region 'Class Level Declarations ...

#Region " Public Methods & Functions "

#Region " Constructor "

		Public Sub New()

			MyBase.New()

		End Sub

		Public Sub New(ByVal drv As DataRowView)

			MyBase.New(drv)

		End Sub

		Public Sub New(ByVal dr As DataRow)

			MyBase.New(dr)

		End Sub

#End Region 'Constructor ...

#Region " Load/Delete/Save Object "

		''' <summary>
		''' Reads five columns by name. A missing column makes the DataRow indexer throw
		''' ArgumentException, and a DBNull in any of the four id columns makes CType throw
		''' InvalidCastException. Assignments run in order, so if aircraftusetype_id fails, the
		''' first three ids have already been overwritten.
		''' </summary>
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

			ConditionTypeId = CType(dr("conditiontype_id"), Integer)
			ConditionLevelId = CType(dr("conditionlevel_id"), Integer)
			AircraftTypeId = CType(dr("aircrafttype_id"), Integer)
			AircraftUseTypeId = CType(dr("aircraftusetype_id"), Integer)
			' ToString turns DBNull into an empty string, so a null default text loads without
			' error rather than failing like the id columns.
			DefaultText = dr("default_text").ToString

		End Sub

#End Region 'Load Object ...

#End Region 'Public Methods & Functions ...

#Region " Public Properties "

		Public Property ConditionTypeId As Integer
			Get
				Return m_ConditionTypeId
			End Get
			Set(value As Integer)
				m_ConditionTypeId = value
			End Set
		End Property

		Public Property ConditionLevelId As Integer
			Get
				Return m_ConditionLevelId
			End Get
			Set(value As Integer)
				m_ConditionLevelId = value
			End Set
		End Property

		Public Property DefaultText As String
			Get
				Return m_DefaultText
			End Get
			Set(value As String)
				m_DefaultText = value
			End Set
		End Property

		Public Property AircraftTypeId As Integer
			Get
				Return m_AircraftTypeId
			End Get
			Set(value As Integer)
				m_AircraftTypeId = value
			End Set
		End Property
		Public Property AircraftUseTypeId As Integer
			Get
				Return m_AircraftUseTypeId
			End Get
			Set(value As Integer)
				m_AircraftUseTypeId = value
			End Set
		End Property

#End Region 'Public Properties ...

	End Class

End Namespace
