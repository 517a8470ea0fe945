' Stores one user's layout choices for a single work-plan column: whether it shows, its position,
' sorting, alignment, width, an override caption and tooltip placement. The DataTable attribute
' names the settings table and lists the user, user category and column id columns, and each field
' maps to its own column through DataField. Setters go through SetFieldValue, ToString builds a
' one-line text summary, and the serialization hooks keep the caption from travelling as a blank
' string.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace Objects.Workflow.OpenTasksScreen
    ''' <summary>
    ''' Every member has EmitDefaultValue False, so a hidden column (Visible False), position 0 and
    ''' width 0 are all omitted when serialized and read back as defaults.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "WorkflowWorkPlanColumnSettingByUser", "", New String() {"users_id", "usercategory_id", "workflowworkplancolumn_id"})> _
    Public Class UserSettingsWorkPlanColumn
        Inherits InsObject

#Region "Fields"
        <DataField("usercategory_id")> _
        <DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)> _
        Protected m_UserCategoryId As Integer

        <DataField("users_id")> _
        <DataMember(Name:="UserId", EmitDefaultValue:=False)> _
        Protected m_UserId As Integer

        ''' <summary>
        ''' The column id, DisplayOrder, SortOrder, Alignment and TooltipDisplayOrder are Byte, so
        ''' each holds 0 through 255. A position of 256 computed as an Integer overflows when
        ''' converted to Byte.
        ''' </summary>
        <DataField("workflowworkplancolumn_id")> _
        <DataMember(Name:="WorkflowWorkPlanColumnId", EmitDefaultValue:=False)> _
        Protected m_WorkflowWorkPlanColumnId As Byte

        <DataField("visible")> _
        <DataMember(Name:="Visible", EmitDefaultValue:=False)> _
        Protected m_Visible As Boolean

        <DataField("display_order")> _
        <DataMember(Name:="DisplayOrder", EmitDefaultValue:=False)> _
        Protected m_DisplayOrder As Byte

        <DataField("enable_sorting")> _
        <DataMember(Name:="EnableSorting", EmitDefaultValue:=False)> _
        Protected m_EnableSorting As Boolean

        ''' <summary>
        ''' SortOrder and UseDescendingOrder only describe the sort. This class does not check them
        ''' against EnableSorting and does not order any columns itself.
        ''' </summary>
        <DataField("sort_order")> _
        <DataMember(Name:="SortOrder", EmitDefaultValue:=False)> _
        Protected m_SortOrder As Byte

        <DataField("use_descending_order")> _
        <DataMember(Name:="UseDescendingOrder", EmitDefaultValue:=False)> _
        Protected m_UseDescendingOrder As Boolean

        ''' <summary>
        ''' Alignment is stored as a bare Byte code; this class does not define what each value
        ''' means.
        ''' </summary>
        <DataField("alignment")> _
        <DataMember(Name:="Alignment", EmitDefaultValue:=False)> _
        Protected m_Alignment As Byte

        <DataField("width")> _
        <DataMember(Name:="Width", EmitDefaultValue:=False)> _
        Protected m_Width As Integer

        ''' <summary>
        ''' This value is read from the dscr_override column and sent as Description, so the wire
        ''' name, property name and column name all differ. Renaming any one of them does not rename
        ''' the others.
        ''' </summary>
        <DataField("dscr_override")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String

        ''' <summary>
        ''' The tooltip settings are separate from the column's own visibility and order, so a
        ''' column's tooltip position is independent of its DisplayOrder.
        ''' </summary>
        <DataField("tooltip_display")> _
        <DataMember(Name:="TooltipDisplay", EmitDefaultValue:=False)> _
        Protected m_TooltipDisplay As Boolean

        <DataField("tooltip_display_order")> _
        <DataMember(Name:="TooltipDisplayOrder", EmitDefaultValue:=False)> _
        Protected m_TooltipDisplayOrder As Byte

#End Region

#Region "Constructor"
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Properties"
        Public Property UserCategoryId() As Integer
            Get
                Return m_UserCategoryId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UserCategoryId, value, "UserCategoryId", True)
            End Set
        End Property

        Public Property UserId() As Integer
            Get
                Return m_UserId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UserId, value, "UserId", True)
            End Set
        End Property

        Public Property WorkflowWorkPlanColumnId() As Byte
            Get
                Return m_WorkflowWorkPlanColumnId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_WorkflowWorkPlanColumnId, value, "WorkflowWorkPlanColumnId", True)
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return m_Visible
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Visible, value, "Visible", True)
            End Set
        End Property

        Public Property DisplayOrder() As Byte
            Get
                Return m_DisplayOrder
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_DisplayOrder, value, "DisplayOrder", True)
            End Set
        End Property

        Public Property EnableSorting() As Boolean
            Get
                Return m_EnableSorting
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_EnableSorting, value, "EnableSorting", True)
            End Set
        End Property

        Public Property SortOrder() As Byte
            Get
                Return m_SortOrder
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_SortOrder, value, "SortOrder", True)
            End Set
        End Property

        Public Property UseDescendingOrder() As Boolean
            Get
                Return m_UseDescendingOrder
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_UseDescendingOrder, value, "UseDescendingOrder", True)
            End Set
        End Property

        Public Property Alignment() As Byte
            Get
                Return m_Alignment
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_Alignment, value, "Alignment", True)
            End Set
        End Property

        Public Property Width() As Integer
            Get
                Return m_Width
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Width, value, "Width", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property TooltipDisplay() As Boolean
            Get
                Return m_TooltipDisplay
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_TooltipDisplay, value, "TooltipDisplay", True)
            End Set
        End Property

        Public Property TooltipDisplayOrder() As Byte
            Get
                Return m_TooltipDisplayOrder
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_TooltipDisplayOrder, value, "TooltipDisplayOrder", True)
            End Set
        End Property
#End Region

#Region "ToString Override"
        ''' <summary>
        ''' Lists eight values in a fixed order and leaves out Alignment, Width, EnableSorting,
        ''' UseDescendingOrder and TooltipDisplay. A row might read "UserId(5), UserCategoryId(2),
        ''' WorkflowWorkPlanColumnId(3), Description(), DisplayOrder(1), SortOrder(0),
        ''' TooltipDisplayOrder(0), Visible(True)". A Nothing or empty description prints as nothing
        ''' between the parentheses.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("UserId({0}), UserCategoryId({1}), WorkflowWorkPlanColumnId({2}), Description({3}), DisplayOrder({4}), SortOrder({5}), TooltipDisplayOrder({6}), Visible({7})", UserId, UserCategoryId, WorkflowWorkPlanColumnId, Description, DisplayOrder, SortOrder, TooltipDisplayOrder, Visible)
        End Function
#End Region

#Region "Serialization Methods"
        ''' <summary>
        ''' Blank or whitespace captions become Nothing so the Description member is omitted. A
        ''' caption of "  " is therefore not sent.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing, so the sent object keeps an empty caption instead
        ''' of null. Any whitespace it held earlier is gone.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' When no Description arrives, the field stays Nothing because deserialization skips the
        ''' constructor. This hook sets it to String.Empty so ToString and other readers see text.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub
#End Region

    End Class
End Namespace
