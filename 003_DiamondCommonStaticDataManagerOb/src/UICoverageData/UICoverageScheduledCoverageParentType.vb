' Describes one scheduled coverage parent type: its id, description, a manual premium caption,
' five mode flags, the item types that hold its totals, and two coverage codes. The row-based
' constructors pass the row to the base class, and LoadObjectSpecificFromDataRow copies twelve
' columns into the properties. Each property is a plain get/set over a DataMember field. Nothing
' here checks the mode flags against one another; whatever combination the row holds is kept.
Imports System.Runtime.Serialization

Namespace UICoverageData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UICoverageScheduledCoverageParentType
        Inherits UICoverageObjectBase

#Region "Private Instance Variables"

        <DataMember(Name:="UICoverageScheduledCoverageParentTypeId")> _
        Private m_UICoverageScheduledCoverageParentTypeId As Integer

        <DataMember(Name:="Description")> _
        Private m_Description As String

        <DataMember(Name:="ManualPremiumCaption")> _
        Private m_ManualPremiumCaption As String

        ''' <summary>
        ''' The five mode flags are independent Booleans, and the class accepts any combination of
        ''' them, including all False.
        ''' </summary>
        <DataMember(Name:="IsScheduledCoverageMode")> _
        Private m_IsScheduledCoverageMode As Boolean

        <DataMember(Name:="IsEmployeeTheftMode")> _
        Private m_IsEmployeeTheftMode As Boolean

        <DataMember(Name:="IsManuscriptEndorsementMode")> _
        Private m_IsManuscriptEndorsementMode As Boolean

        <DataMember(Name:="IsManuscriptEndorsementCasualtyMode")> _
        Private m_IsManuscriptEndorsementCasualtyMode As Boolean

        <DataMember(Name:="IsManuscriptEndorsementPropertyMode")> _
        Private m_IsManuscriptEndorsementPropertyMode As Boolean

        ''' <summary>
        ''' Holds a coverage item type id, while the next field holds a scheduled coverage item type
        ''' id; both are plain integers, and nothing here looks them up.
        ''' </summary>
        <DataMember(Name:="TotalCoverageItemTypeId")> _
        Private m_TotalCoverageItemTypeId As Integer

        <DataMember(Name:="TotalScheduledCoverageItemTypeId")> _
        Private m_TotalScheduledCoverageItemTypeId As Integer

        <DataMember(Name:="PrimaryCoverageCodeId")> _
        Private m_PrimaryCoverageCodeId As Integer

        ' tbl_coveragecode.coveragecode_id (fk)
        ' building or property coverage code
        <DataMember(Name:="BuildingPropertyCoverageCodeId")> _
        Private m_BuildingPropertyCoverageCodeId As Integer

#End Region

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

#Region "Public Methods"
        ''' <summary>
        ''' Uses CBool for the flags where the sibling classes use Convert.ToBoolean. Both throw
        ''' InvalidCastException on DBNull, and both treat a non-zero number as True. Only dscr and
        ''' manual_premium_caption tolerate null, because ToString turns DBNull into an empty
        ''' string.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			UICoverageScheduledCoverageParentTypeId = CInt(dr("uicoveragescheduledcoverageparenttype_id"))
			Description = dr("dscr").ToString()
			ManualPremiumCaption = dr("manual_premium_caption").ToString()
			IsScheduledCoverageMode = CBool(dr("is_scheduled_coverage_mode"))
			IsEmployeeTheftMode = CBool(dr("is_employee_theft_mode"))
			IsManuscriptEndorsementMode = CBool(dr("is_manuscript_endorsement_mode"))
			IsManuscriptEndorsementCasualtyMode = CBool(dr("is_manuscript_endorsement_casualty_mode"))
			IsManuscriptEndorsementPropertyMode = CBool(dr("is_manuscript_endorsement_property_mode"))
			TotalCoverageItemTypeId = CInt(dr("total_coverageitemtype_id"))
			TotalScheduledCoverageItemTypeId = CInt(dr("total_scheduledcoverageitemtype_id"))
			PrimaryCoverageCodeId = CInt(dr("primary_coveragecode_id"))
			' Every integer column must be non-null. A row whose building_property_coveragecode_id
			' is DBNull fails here, after the eleven earlier properties have already been set.
			BuildingPropertyCoverageCodeId = CInt(dr("building_property_coveragecode_id"))
		End Sub

		''' <summary>
		''' Id 3, description "Inland" and scheduled mode on print
		''' "UICoverageScheduledCoverageParentTypeId(3), Description(Inland),
		''' IsScheduledCoverageMode(True)".
		''' </summary>
		Public Overrides Function ToString() As String
			Return String.Format("UICoverageScheduledCoverageParentTypeId({0}), Description({1}), IsScheduledCoverageMode({2})",
					  UICoverageScheduledCoverageParentTypeId, Description, IsScheduledCoverageMode)
		End Function
#End Region


#Region "Public Properties"

		Public Property UICoverageScheduledCoverageParentTypeId() As Integer
			Get
				Return m_UICoverageScheduledCoverageParentTypeId
			End Get
			Set(ByVal value As Integer)
				m_UICoverageScheduledCoverageParentTypeId = value
			End Set
		End Property

		''' <summary>
		''' Nothing on a new instance. After loading from a row it is never Nothing, because a null
		''' dscr column becomes an empty string.
		''' </summary>
		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(ByVal value As String)
				m_Description = value
			End Set
		End Property

		''' <summary>
		''' Loaded through ToString like Description, so a null column gives an empty string rather
		''' than Nothing.
		''' </summary>
		Public Property ManualPremiumCaption() As String
			Get
				Return m_ManualPremiumCaption
			End Get
			Set(ByVal value As String)
				m_ManualPremiumCaption = value
			End Set
		End Property

		Public Property IsScheduledCoverageMode() As Boolean
			Get
				Return m_IsScheduledCoverageMode
			End Get
			Set(ByVal value As Boolean)
				m_IsScheduledCoverageMode = value
			End Set
		End Property

		Public Property IsEmployeeTheftMode() As Boolean
			Get
				Return m_IsEmployeeTheftMode
			End Get
			Set(ByVal value As Boolean)
				m_IsEmployeeTheftMode = value
			End Set
		End Property

		Public Property IsManuscriptEndorsementMode() As Boolean
			Get
				Return m_IsManuscriptEndorsementMode
			End Get
			Set(ByVal value As Boolean)
				m_IsManuscriptEndorsementMode = value
			End Set
		End Property

		Public Property IsManuscriptEndorsementCasualtyMode() As Boolean
			Get
				Return m_IsManuscriptEndorsementCasualtyMode
			End Get
			Set(ByVal value As Boolean)
				m_IsManuscriptEndorsementCasualtyMode = value
			End Set
		End Property

		Public Property IsManuscriptEndorsementPropertyMode() As Boolean
			Get
				Return m_IsManuscriptEndorsementPropertyMode
			End Get
			Set(ByVal value As Boolean)
				m_IsManuscriptEndorsementPropertyMode = value
			End Set
		End Property

		Public Property TotalCoverageItemTypeId() As Integer
			Get
				Return m_TotalCoverageItemTypeId
			End Get
			Set(ByVal value As Integer)
				m_TotalCoverageItemTypeId = value
			End Set
		End Property

		Public Property TotalScheduledCoverageItemTypeId() As Integer
			Get
				Return m_TotalScheduledCoverageItemTypeId
			End Get
			Set(ByVal value As Integer)
				m_TotalScheduledCoverageItemTypeId = value
			End Set
		End Property

		Public Property PrimaryCoverageCodeId() As Integer
			Get
				Return m_PrimaryCoverageCodeId
			End Get
			Set(ByVal value As Integer)
				m_PrimaryCoverageCodeId = value
			End Set
		End Property

		Public Property BuildingPropertyCoverageCodeId() As Integer
			Get
				Return m_BuildingPropertyCoverageCodeId
			End Get
			Set(ByVal value As Integer)
				m_BuildingPropertyCoverageCodeId = value
			End Set
		End Property
#End Region

	End Class
End Namespace
