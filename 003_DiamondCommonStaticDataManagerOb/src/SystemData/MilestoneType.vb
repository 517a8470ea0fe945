' Represents one milestone type lookup row on top of the inherited description fields. It holds
' its id, a KPI type id, a default escalation day count, three notes settings, a table order and
' two flags. The row constructors hand the row to the base, and the load override copies nine
' columns into private fields that DataContract serialization writes under their attribute names.
' Every column but the note text must be non-null, because the integer and Boolean reads go
' through CType with no DBNull check.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Namespace SystemData

    ''' <summary>
    ''' A Milestone Type represents a Customer service goal , defining the amount of time within the pertinent KPI in which the Milestone should occur.
    ''' </summary>
    ''' <remarks>[Table(most_specialized_object="milestonetype_id",
    '''    most_specialized_object="milestonetype_id",
    '''    cacheable="true", 
    '''    lastmodified="11/01/2010",
    '''    usage="select",
    '''    description="Indicates the Kpi type being tracked for the Milestone.",
    '''    cache_profile="lookup_data")]</remarks>

    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MilestoneType
        Inherits GenericDescriptionSystemObject

        <DataMemberAttribute(Name:="MilestoneTypeId")> _
        Private m_MilestoneTypeId As Integer

        <DataMemberAttribute(Name:="KpiTypeId")> _
        Private m_KpiTypeId As Integer

        ''' <summary>
        ''' Held as an Integer count; a stored 10 gives DefaultEscalationDateDays = 10.
        ''' </summary>
        <DataMemberAttribute(Name:="DefaultEscalationDateDays")> _
        Private m_DefaultEscalationDateDays As Integer

        <DataMemberAttribute(Name:="NotesRequirementTypeId")> _
        Private m_NotesRequirementTypeId As Integer

        <DataMemberAttribute(Name:="SystemGeneratedNoteText")> _
        Private m_SystemGeneratedNoteText As String

        <DataMemberAttribute(Name:="NotesTypeId")> _
        Private m_NotesTypeId As Integer

        ''' <summary>
        ''' This class keeps TableOrder in its own field, read from the tableorder column, because
        ''' its base is the plain description type rather than the table-ordered one.
        ''' </summary>
        <DataMemberAttribute(Name:="TableOrder")> _
        Private m_TableOrder As Integer

        <DataMemberAttribute(Name:="ShowAlways")> _
        Private m_ShowAlways As Boolean

        <DataMemberAttribute(Name:="IsInactivityMilestone")> _
        Private m_IsInactivityMilestone As Boolean

#Region " Constructors "

        ''' <summary>
        ''' Leaves the ids at 0, the flags False and the note text Nothing until they are set.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region


        ''' <summary>
        ''' Assignments run top to bottom. If one column fails, the properties before it keep the
        ''' values already read and the rest keep their previous values.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            MilestoneTypeId = CType(dr("milestonetype_id"), Integer)
            KpiTypeId = CType(dr("kpitype_id"), Integer)
            DefaultEscalationDateDays = CType(dr("default_escalation_date_days"), Integer)
            NotesRequirementTypeId = CType(dr("notesrequirementtype_id"), Integer)
            ' Only this text column uses ToString, which turns DBNull into an empty string instead
            ' of throwing.
            SystemGeneratedNoteText = CType(dr("system_generated_note_text").ToString, String)
            NotesTypeId = CType(dr("notestype_id"), Integer)
            ' A missing tableorder column throws ArgumentException from the DataRow indexer, as
            ' any other missing column read here does.
            TableOrder = CType(dr("tableorder"), Integer)
            ' CType to Boolean accepts a boxed Boolean, a number (0 is False, any other number
            ' True) or the strings "True" and "False". DBNull throws InvalidCastException.
            ShowAlways = CType(dr("show_always"), Boolean)
            IsInactivityMilestone = CType(dr("is_inactivity_milestone"), Boolean)
        End Sub

#Region " Property Definitions "

        Public Property MilestoneTypeId() As Integer
            Get
                Return m_MilestoneTypeId
            End Get
            Set(ByVal value As Integer)
                m_MilestoneTypeId = value
            End Set
        End Property

        Public Property KpiTypeId() As Integer
            Get
                Return m_KpiTypeId
            End Get
            Set(ByVal value As Integer)
                m_KpiTypeId = value
            End Set
        End Property

        Public Property DefaultEscalationDateDays() As Integer
            Get
                Return m_DefaultEscalationDateDays
            End Get
            Set(ByVal value As Integer)
                m_DefaultEscalationDateDays = value
            End Set
        End Property
        Public Property NotesRequirementTypeId() As Integer
            Get
                Return m_NotesRequirementTypeId
            End Get
            Set(ByVal value As Integer)
                m_NotesRequirementTypeId = value
            End Set
        End Property
        Public Property SystemGeneratedNoteText() As String
            Get
                Return m_SystemGeneratedNoteText
            End Get
            Set(ByVal value As String)
                m_SystemGeneratedNoteText = value
            End Set
        End Property
        Public Property NotesTypeId() As Integer
            Get
                Return m_NotesTypeId
            End Get
            Set(ByVal value As Integer)
                m_NotesTypeId = value
            End Set
        End Property

        Public Property TableOrder() As Integer
            Get
                Return m_TableOrder
            End Get
            Set(ByVal value As Integer)
                m_TableOrder = value
            End Set
        End Property

        Public Property ShowAlways() As Boolean
            Get
                Return m_ShowAlways
            End Get
            Set(ByVal value As Boolean)
                m_ShowAlways = value
            End Set
        End Property
        Public Property IsInactivityMilestone() As Boolean
            Get
                Return m_IsInactivityMilestone
            End Get
            Set(ByVal value As Boolean)
                m_IsInactivityMilestone = value
            End Set
        End Property
#End Region

    End Class
End Namespace
