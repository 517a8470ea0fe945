' Holds one user's setting for one task-list column: whether it is shown, its display, sort and
' tooltip positions, sort direction, alignment, width and an optional description override. Each
' field maps to a database column through DataField. The table key is user, user category and
' workflow column id, and UserSettings.MergeDefaultColumns matches columns on that last id. Every
' property setter goes through SetFieldValue rather than assigning the field. The three
' serialization hooks keep a blank Description out of the serialized form and hand callers an
' empty string instead of Nothing.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Workflow.OpenTasksScreen
	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company",
		"WorkflowTaskListColumnSettingByUser", "",
		"users_id", "usercategory_id", "workflowtasklistcolumn_id")>
	Public Class UserSettingsColumn : Inherits InsObject

		''' <summary>
		''' With EmitDefaultValue False, zero, False and Nothing values are left out of the
		''' serialized form and read back as the type's default, so an omitted member and a 0 come
		''' back the same.
		''' </summary>
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="UserCategoryId"), DataField("usercategory_id")> Protected m_UserCategoryId As Int32
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="UserId"), DataField("users_id")> Protected m_UserId As Int32
		''' <summary>
		''' The Byte id and order fields hold 0 to 255; the order fields are renumbered from 0 by
		''' the Default*Order methods in UserSettings.
		''' </summary>
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="WorkflowColumnId"), DataField("workflowtasklistcolumn_id")> Protected m_WorkflowColumnId As Byte
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="Visible"), DataField("visible")> Protected m_Visible As Boolean
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="DisplayOrder"), DataField("display_order")> Protected m_DisplayOrder As Byte
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="EnableSorting"), DataField("enable_sorting")> Protected m_EnableSorting As Boolean
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="SortOrder"), DataField("sort_order")> Protected m_SortOrder As Byte
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="UseDescendingOrder"), DataField("use_descending_order")> Protected m_UseDescendingOrder As Boolean
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="Alignment"), DataField("alignment")> Protected m_Alignment As Byte
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="Width"), DataField("width")> Protected m_Width As Int32
		''' <summary>
		''' Stored as dscr_override; the hooks below convert between Nothing, empty and
		''' whitespace-only values.
		''' </summary>
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="Description"), DataField("dscr_override")> Protected m_Description As String
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="TooltipDisplay"), DataField("tooltip_display")> Protected m_TooltipDisplay As Boolean
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="TooltipDisplayOrder"), DataField("tooltip_display_order")> Protected m_TooltipDisplayOrder As Byte

		Public Property UserCategoryId As Int32
			Get
				Return m_UserCategoryId
			End Get
			Set(value As Int32)
				SetFieldValue(m_UserCategoryId, value, NameOf(UserCategoryId), True)
			End Set
		End Property

		Public Property UserId As Int32
			Get
				Return m_UserId
			End Get
			Set(value As Int32)
				SetFieldValue(m_UserId, value, NameOf(UserId), True)
			End Set
		End Property

		Public Property WorkflowColumnId As Byte
			Get
				Return m_WorkflowColumnId
			End Get
			Set(value As Byte)
				SetFieldValue(m_WorkflowColumnId, value, NameOf(WorkflowColumnId), True)
			End Set
		End Property

		Public Property Visible As Boolean
			Get
				Return m_Visible
			End Get
			Set(value As Boolean)
				SetFieldValue(m_Visible, value, NameOf(Visible), True)
			End Set
		End Property

		Public Property DisplayOrder As Byte
			Get
				Return m_DisplayOrder
			End Get
			Set(value As Byte)
				SetFieldValue(m_DisplayOrder, value, NameOf(DisplayOrder), True)
			End Set
		End Property

		Public Property EnableSorting As Boolean
			Get
				Return m_EnableSorting
			End Get
			Set(value As Boolean)
				SetFieldValue(m_EnableSorting, value, NameOf(EnableSorting), True)
			End Set
		End Property

		Public Property SortOrder As Byte
			Get
				Return m_SortOrder
			End Get
			Set(value As Byte)
				SetFieldValue(m_SortOrder, value, NameOf(SortOrder), True)
			End Set
		End Property

		Public Property UseDescendingOrder As Boolean
			Get
				Return m_UseDescendingOrder
			End Get
			Set(value As Boolean)
				SetFieldValue(m_UseDescendingOrder, value, NameOf(UseDescendingOrder), True)
			End Set
		End Property

		Public Property Alignment As Byte
			Get
				Return m_Alignment
			End Get
			Set(value As Byte)
				SetFieldValue(m_Alignment, value, NameOf(Alignment), True)
			End Set
		End Property

		Public Property Width As Integer
			Get
				Return m_Width
			End Get
			Set(value As Integer)
				SetFieldValue(m_Width, value, NameOf(Width), True)
			End Set
		End Property

		Public Property Description As String
			Get
				Return m_Description
			End Get
			Set(value As String)
				SetFieldValue(m_Description, value, NameOf(Description), True)
			End Set
		End Property

		Public Property TooltipDisplay As Boolean
			Get
				Return m_TooltipDisplay
			End Get
			Set(value As Boolean)
				SetFieldValue(m_TooltipDisplay, value, NameOf(TooltipDisplay), True)
			End Set
		End Property

		Public Property TooltipDisplayOrder As Byte
			Get
				Return m_TooltipDisplayOrder
			End Get
			Set(value As Byte)
				SetFieldValue(m_TooltipDisplayOrder, value, NameOf(TooltipDisplayOrder), True)
			End Set
		End Property

		''' <summary>
		''' Writes eight of the thirteen values as Name(value) pairs, for example UserId(5),
		''' UserCategoryId(0), WorkflowColumnId(3), Description(), and so on. Width, Alignment,
		''' EnableSorting, UseDescendingOrder and TooltipDisplay are left out.
		''' </summary>
		Public Overrides Function ToString() As String
			Return String.Format("{0}({1}), {2}({3}), {4}({5}), {6}({7}), {8}({9}), {10}({11}), {12}({13}), {14}({15})",
				NameOf(UserId), Me.UserId, NameOf(UserCategoryId), Me.UserCategoryId, NameOf(WorkflowColumnId), Me.WorkflowColumnId,
				NameOf(Description), Me.Description, NameOf(DisplayOrder), Me.DisplayOrder, NameOf(SortOrder), Me.SortOrder,
				NameOf(TooltipDisplayOrder), Me.TooltipDisplayOrder, NameOf(Visible), Me.Visible)
		End Function

		''' <summary>
		''' An omitted Description arrives as Nothing and is turned into String.Empty, so code
		''' reading a deserialized column gets an empty string.
		''' </summary>
		<Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If
		End Sub

		''' <summary>
		''' Serializing set a blank Description to Nothing, and this undoes that on the live object
		''' afterwards. A whitespace value such as "  " comes back as an empty string, not as the
		''' original spaces.
		''' </summary>
		<Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)
			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If
		End Sub

		''' <summary>
		''' Runs first: a blank or whitespace-only Description becomes Nothing, so EmitDefaultValue
		''' leaves it out.
		''' </summary>
		<Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
			If (String.IsNullOrWhiteSpace(m_Description)) Then
				m_Description = Nothing
			End If
		End Sub
	End Class
End Namespace
