' Adds version-control data to a web MenuItem in the same way as CustomerMenu does for a menu: a
' private VersionControl holds every IVersionControl value and the properties forward to it. The
' DataRow constructor lets VersionControl read the row first, then applies FillFromDataRow. That
' method copies whichever menu-item columns are present onto the inherited properties and onto the
' version record. Setting ComponentId also sets MenuItemId, so the two ids stay equal.
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Interfaces
Imports Diamond.Common.Objects.Web

Namespace Composer.Objects

    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CustomerMenuItem : Inherits MenuItem : Implements IVersionControl

#Region "Contructors"

        ''' <summary>
        ''' FillFromDataRow runs second. As a result, the values taken from menuitem_id,
        ''' menuitem_num and added_by_users_id overwrite what VersionControl stored for the same
        ''' fields from this row.
        ''' </summary>
        Public Sub New(row As DataRow)
            Me.VersionInformation.FillFromDataRow(row)
            Me.FillFromDataRow(row)
        End Sub
        ''' <summary>
        ''' The VersionControl is not created here. The VersionInformation getter creates it on
        ''' first use.
        ''' </summary>
        Public Sub New()
        End Sub

#End Region

#Region "Container fields"

        ''' <summary>
        ''' Serialized under the name VersionInformation, and left out while it is still Nothing
        ''' because EmitDefaultValue is False.
        ''' </summary>
        <DataMember(Name:="VersionInformation", EmitDefaultValue:=False)>
        Private m_VersionInformation As VersionControl

#End Region

#Region "IVersionControl Properties"

        ''' <summary>
        ''' Every property in this region reads or writes VersionInformation, which creates the
        ''' VersionControl if needed, so even a read on a new object allocates it.
        ''' </summary>
        Public Property CheckInNum As Integer Implements IVersionControl.CheckInNum
            Get
                Return VersionInformation.CheckInNum
            End Get
            Set(value As Integer)
                VersionInformation.CheckInNum = value
            End Set
        End Property

        Public Property ComponentId As Integer Implements IVersionControl.ComponentId
            Get
                Return VersionInformation.ComponentId
            End Get
            Set(value As Integer)
                ' MenuItemId is written before the version id, and both end up with the same
                ' value; a menuitem_id of 17, for example, makes both 17.
                Me.MenuItemId = value
                VersionInformation.ComponentId = value
            End Set
        End Property

        ''' <summary>
        ''' Short, as the interface declares, so customer ids outside -32768 to 32767 cannot be
        ''' held.
        ''' </summary>
        Public Property CustomerId As Short Implements IVersionControl.CustomerId
            Get
                Return VersionInformation.CustomerId
            End Get
            Set(value As Short)
                VersionInformation.CustomerId = value
            End Set
        End Property

        Public Property TargetProductTypeVersionCode As String Implements IVersionControl.TargetProductTypeVersionCode
            Get
                Return VersionInformation.TargetProductTypeVersionCode
            End Get
            Set(value As String)
                VersionInformation.TargetProductTypeVersionCode = value
            End Set
        End Property

        Public Property TargetProductTypeVersionDescription As String Implements IVersionControl.TargetProductTypeVersionDescription
            Get
                Return VersionInformation.TargetProductTypeVersionDescription
            End Get
            Set(value As String)
                VersionInformation.TargetProductTypeVersionDescription = value
            End Set
        End Property

        Public Property TargetProductTypeVersionId As Integer Implements IVersionControl.TargetProductTypeVersionId
            Get
                Return VersionInformation.TargetProductTypeVersionId
            End Get
            Set(value As Integer)
                VersionInformation.TargetProductTypeVersionId = value
            End Set
        End Property

        Public Property ChangedByUser As String Implements IVersionControl.ChangedByUser
            Get
                Return VersionInformation.ChangedByUser
            End Get
            Set(value As String)
                VersionInformation.ChangedByUser = value
            End Set
        End Property

        Public Property ChangedByUsersId As Integer Implements IVersionControl.ChangedByUsersId
            Get
                Return VersionInformation.ChangedByUsersId
            End Get
            Set(value As Integer)
                VersionInformation.ChangedByUsersId = value
            End Set
        End Property

        Public Property LastModifiedDate As Date Implements IVersionControl.LastModifiedDate
            Get
                Return VersionInformation.LastModifiedDate
            End Get
            Set(value As Date)
                VersionInformation.LastModifiedDate = value
            End Set
        End Property

        Public Property CheckedOutUser As String Implements IVersionControl.CheckedOutUser
            Get
                Return VersionInformation.CheckedOutUser
            End Get
            Set(value As String)
                VersionInformation.CheckedOutUser = value
            End Set
        End Property

        Public Property CheckedOutUsersId As Integer Implements IVersionControl.CheckedOutUsersId
            Get
                Return VersionInformation.CheckedOutUsersId
            End Get
            Set(value As Integer)
                VersionInformation.CheckedOutUsersId = value
            End Set
        End Property

        Public Property WorkspaceId As Integer Implements IVersionControl.WorkspaceId
            Get
                Return VersionInformation.WorkspaceId
            End Get
            Set(value As Integer)
                VersionInformation.WorkspaceId = value
            End Set
        End Property

        ''' <summary>
        ''' Has no Implements clause, so it is visible only through a CustomerMenuItem reference.
        ''' </summary>
        Public Property HasChanged As Boolean
            Get
                Return VersionInformation.HasChanged
            End Get
            Set(value As Boolean)
                VersionInformation.HasChanged = value
            End Set
        End Property

        ''' <summary>
        ''' Private, yet it implements IVersionControl.VersionInformation, so interface callers
        ''' still get the shared VersionControl. SetFieldValue installs a new one whenever the field
        ''' is Nothing.
        ''' </summary>
        Private ReadOnly Property VersionInformation As VersionControl Implements IVersionControl.VersionInformation
            Get
                If m_VersionInformation Is Nothing Then SetFieldValue(Of VersionControl)(m_VersionInformation, New VersionControl, "VersionInformation", True)
                Return m_VersionInformation
            End Get
        End Property

#End Region

#Region "Methods"

        Public Sub FillFromDataRow(row As System.Data.DataRow) Implements IVersionControl.FillFromDataRow
            With row
                ' Each column is checked before it is read, so partial rows are accepted and
                ' absent columns leave properties as they were. menu_id goes straight to MenuId,
                ' while menuitem_id passes through ComponentId and so sets both MenuItemId and the
                ' version id.
                If .Table.Columns.Contains("menu_id") Then Me.MenuId = .Field(Of Int32)("menu_id")
                If .Table.Columns.Contains("menuitem_id") Then Me.ComponentId = .Field(Of Int32)("menuitem_id")
                ' Writes to the version record directly, which has the same effect as setting the
                ' CheckInNum property.
                If .Table.Columns.Contains("menuitem_num") Then Me.VersionInformation.CheckInNum = .Field(Of Int32)("menuitem_num")
                If .Table.Columns.Contains("on_client_click") Then Me.OnClientClick = .Field(Of String)("on_client_click")
                If .Table.Columns.Contains("added_by_users_id") Then Me.VersionInformation.ChangedByUsersId = .Field(Of Int32)("added_by_users_id")
                ' Field(Of Int32) throws on DBNull, so parent_menuitem_id and the other value-type
                ' columns need a value in every row. String and Byte() columns yield Nothing for
                ' DBNull instead.
                If .Table.Columns.Contains("parent_menuitem_id") Then Me.ParentMenuItemId = .Field(Of Int32)("parent_menuitem_id")
                If .Table.Columns.Contains("statuscode_id") Then Me.StatusCodeId = .Field(Of Int32)("statuscode_id")
                ' Read as Byte, so the column must store an unsigned 8-bit value, because Field
                ' neither widens nor narrows.
                If .Table.Columns.Contains("menuitemtype_id") Then Me.MenuItemTypeId = .Field(Of Byte)("menuitemtype_id")
                If .Table.Columns.Contains("caption") Then Me.Caption = .Field(Of String)("caption")
                If .Table.Columns.Contains("wrap_caption") Then Me.WrapCaption = .Field(Of Boolean)("wrap_caption")
                ' Image and HasImage come from separate columns and are not reconciled here. A row
                ' that has has_image but no menu_item_image sets only the flag.
                If .Table.Columns.Contains("menu_item_image") Then Me.Image = .Field(Of Byte())("menu_item_image")
                If .Table.Columns.Contains("url") Then Me.Url = .Field(Of String)("url")
                If .Table.Columns.Contains("command_name") Then Me.CommandName = .Field(Of String)("command_name")
                If .Table.Columns.Contains("command_argument") Then Me.CommandArgument = .Field(Of String)("command_argument")
                If .Table.Columns.Contains("control_name") Then Me.ControlName = .Field(Of String)("control_name")
                If .Table.Columns.Contains("on_client_click") Then Me.OnClientClick = .Field(Of String)("on_client_click")
                If .Table.Columns.Contains("accessruletype_id") Then Me.AccessRuleTypeId = .Field(Of Int32)("accessruletype_id")
                If .Table.Columns.Contains("has_image") Then Me.HasImage = .Field(Of Boolean)("has_image")
            End With
        End Sub

#End Region

    End Class

End Namespace
