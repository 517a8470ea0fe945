' Adds version-control data to a web Menu by keeping one VersionControl object and forwarding
' every IVersionControl property to it. The DataRow constructor first lets VersionControl fill
' itself from the row. It then runs this class's FillFromDataRow, which copies whichever menu
' columns are present onto the inherited Menu properties and onto that same VersionControl. The
' ComponentId setter keeps MenuId equal to the version record's id, and MenuNum is a read-only
' alias of CheckInNum. Serialization callbacks normalise the inherited description string.
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Interfaces
Imports Diamond.Common.Objects.Web

Namespace Composer.Objects

    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CustomerMenu : Inherits Menu : Implements IVersionControl

#Region "Contructors"

        ''' <summary>
        ''' Order matters here. VersionControl reads the row first, and FillFromDataRow then writes
        ''' ComponentId, CheckInNum and ChangedByUsersId into that same object. So when menu_id,
        ''' menu_num or added_by_users_id are present, their values replace whatever the first call
        ''' stored.
        ''' </summary>
        Public Sub New(row As DataRow)
            Me.VersionInformation.FillFromDataRow(row)
            Me.FillFromDataRow(row)
        End Sub
        ''' <summary>
        ''' Leaves m_VersionInformation as Nothing. It is created on the first access to any version
        ''' property.
        ''' </summary>
        Public Sub New()
        End Sub

#End Region

#Region "Container fields"

        ''' <summary>
        ''' Indicates the past state of the dirty flag before the CustomerMenu got committed to the database.
        ''' </summary>
        <DataMember(Name:="MenuItemsChanged", EmitDefaultValue:=False)>
        Private m_MenuItemsChanged As Boolean

        ''' <summary>
        ''' Backing store for every IVersionControl property. Within this class it is read only
        ''' through the VersionInformation getter, which creates it on demand, and
        ''' EmitDefaultValue:=False omits it while it is Nothing.
        ''' </summary>
        <DataMember(Name:="VersionInformation", EmitDefaultValue:=False)>
        Private m_VersionInformation As VersionControl

#End Region

#Region "Properties"

        Public Property MenuItemsChanged As Boolean
            Get
                Return m_MenuItemsChanged
            End Get
            Set(value As Boolean)
                ' Unlike the version properties, this flag lives on the class itself and is set
                ' through the inherited SetFieldValue.
                SetFieldValue(Of Boolean)(m_MenuItemsChanged, value, "MenuItemsChanged", True)
            End Set
        End Property

        ''' <remarks>Legacy</remarks>
        Public ReadOnly Property MenuNum As Integer
            Get
                ' Returns the same value as CheckInNum. There is no setter, so callers change it
                ' through CheckInNum.
                Return VersionInformation.CheckInNum
            End Get
        End Property

#End Region

#Region "IVersionControl Properties"

        ''' <summary>
        ''' Each property in this region passes straight through to VersionInformation, so reading
        ''' any of them on a new object first creates the VersionControl.
        ''' </summary>
        Property CheckInNum As Integer Implements IVersionControl.CheckInNum
            Get
                Return VersionInformation.CheckInNum
            End Get
            Set(value As Integer)
                VersionInformation.CheckInNum = value
            End Set
        End Property

        Property ComponentId As Integer Implements IVersionControl.ComponentId
            Get
                Return VersionInformation.ComponentId
            End Get
            Set(value As Integer)
                VersionInformation.ComponentId = value
                ' Keeps the inherited MenuId equal to the version component id. For example,
                ' ComponentId = 42 sets both VersionInformation.ComponentId and MenuId to 42.
                Me.MenuId = value
            End Set
        End Property

        ''' <summary>
        ''' Declared Short to match IVersionControl, so it can only hold values from -32768 through
        ''' 32767.
        ''' </summary>
        Property CustomerId As Short Implements IVersionControl.CustomerId
            Get
                Return VersionInformation.CustomerId
            End Get
            Set(value As Short)
                VersionInformation.CustomerId = value
            End Set
        End Property

        Property TargetProductTypeVersionCode As String Implements IVersionControl.TargetProductTypeVersionCode
            Get
                Return VersionInformation.TargetProductTypeVersionCode
            End Get
            Set(value As String)
                VersionInformation.TargetProductTypeVersionCode = value
            End Set
        End Property

        Property TargetProductTypeVersionDescription As String Implements IVersionControl.TargetProductTypeVersionDescription
            Get
                Return VersionInformation.TargetProductTypeVersionDescription
            End Get
            Set(value As String)
                VersionInformation.TargetProductTypeVersionDescription = value
            End Set
        End Property

        Property TargetProductTypeVersionId As Integer Implements IVersionControl.TargetProductTypeVersionId
            Get
                Return VersionInformation.TargetProductTypeVersionId
            End Get
            Set(value As Integer)
                VersionInformation.TargetProductTypeVersionId = value
            End Set
        End Property

        Property ChangedByUser As String Implements IVersionControl.ChangedByUser
            Get
                Return VersionInformation.ChangedByUser
            End Get
            Set(value As String)
                VersionInformation.ChangedByUser = value
            End Set
        End Property

        Property ChangedByUsersId As Integer Implements IVersionControl.ChangedByUsersId
            Get
                Return VersionInformation.ChangedByUsersId
            End Get
            Set(value As Integer)
                VersionInformation.ChangedByUsersId = value
            End Set
        End Property

        Property LastModifiedDate As Date Implements IVersionControl.LastModifiedDate
            Get
                Return VersionInformation.LastModifiedDate
            End Get
            Set(value As Date)
                VersionInformation.LastModifiedDate = value
            End Set
        End Property

        Property CheckedOutUser As String Implements IVersionControl.CheckedOutUser
            Get
                Return VersionInformation.CheckedOutUser
            End Get
            Set(value As String)
                VersionInformation.CheckedOutUser = value
            End Set
        End Property

        Property CheckedOutUsersId As Integer Implements IVersionControl.CheckedOutUsersId
            Get
                Return VersionInformation.CheckedOutUsersId
            End Get
            Set(value As Integer)
                VersionInformation.CheckedOutUsersId = value
            End Set
        End Property

        Property WorkspaceId As Integer Implements IVersionControl.WorkspaceId
            Get
                Return VersionInformation.WorkspaceId
            End Get
            Set(value As Integer)
                VersionInformation.WorkspaceId = value
            End Set
        End Property

        ''' <summary>
        ''' Has no Implements clause, so it is not part of IVersionControl and can be reached only
        ''' through a CustomerMenu reference.
        ''' </summary>
        Property HasChanged As Boolean
            Get
                Return VersionInformation.HasChanged
            End Get
            Set(value As Boolean)
                VersionInformation.HasChanged = value
            End Set
        End Property

        ''' <summary>
        ''' Private, but because it implements IVersionControl.VersionInformation, code holding the
        ''' object as IVersionControl can still reach it. When the field is Nothing, a new
        ''' VersionControl is installed through SetFieldValue before the getter returns.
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
                ' Each mapping is guarded by Columns.Contains, so a row from a narrower query
                ' fills only the columns it has and leaves other properties untouched. Field(Of T)
                ' unboxes without converting, so each stored type must match T. A DBNull in an
                ' Int32, Int16 or Boolean column throws, while a DBNull in a String or Byte()
                ' column yields Nothing. menu_id goes through ComponentId, so it also sets MenuId.
                If .Table.Columns.Contains("menu_id") Then Me.ComponentId = .Field(Of Int32)("menu_id")
                If .Table.Columns.Contains("menu_num") Then Me.CheckInNum = .Field(Of Int32)("menu_num")
                If .Table.Columns.Contains("menuitems_changed") Then Me.MenuItemsChanged = .Field(Of Boolean)("menuitems_changed")
                If .Table.Columns.Contains("dscr") Then Me.Description = .Field(Of String)("dscr")
                If .Table.Columns.Contains("fade_in_time") Then Me.FadeInTime = .Field(Of Int32)("fade_in_time")
                If .Table.Columns.Contains("fade_out_time") Then Me.FadeOutTime = .Field(Of Int32)("fade_out_time")
                If .Table.Columns.Contains("close_on_mouse_out") Then Me.CloseOnMouseOut = .Field(Of Boolean)("close_on_mouse_out")
                If .Table.Columns.Contains("open_on_click") Then Me.OpenOnClick = .Field(Of Boolean)("open_on_click")
                If .Table.Columns.Contains("close_after_time") Then Me.CloseAfter = .Field(Of Int32)("close_after_time")
                If .Table.Columns.Contains("background_image") Then Me.BackgroundImage = .Field(Of Byte())("background_image")
                If .Table.Columns.Contains("on_client_click") Then Me.OnClientClick = .Field(Of String)("on_client_click")
                ' Read as Int16, unlike the Int32 time columns, so the column must store a 16-bit
                ' integer.
                If .Table.Columns.Contains("menu_width") Then Me.MenuWidth = .Field(Of Int16)("menu_width")
                ' added_by_users_id ends up as ChangedByUsersId in the version record.
                If .Table.Columns.Contains("added_by_users_id") Then Me.ChangedByUsersId = .Field(Of Int32)("added_by_users_id")
            End With
        End Sub

#End Region

#Region "Serialization Methods"

        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' m_Description is inherited from Menu. Blank or whitespace-only text is set to
            ' Nothing before writing, and the two callbacks below turn Nothing into String.Empty
            ' after writing and after reading. A description of two spaces therefore comes back
            ' empty.
            If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
        End Sub

#End Region

    End Class

End Namespace
