' Adapts the web Theme class to composer version control. Every IVersionControl property reads and
' writes a VersionControl object held in m_VersionInformation, and only ThemeTagsChanged is stored
' directly. The object is built empty or from a DataRow. The row constructor lets VersionControl
' fill itself first, then FillFromDataRow copies the theme columns the row actually has. ThemeNum
' and CheckInNum are two names for the same CheckInNum, and setting ComponentId also sets ThemeId
' so the two ids stay equal.
Imports System.Runtime.Serialization


Namespace Composer.Objects


    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class CustomerTheme
        Inherits Diamond.Common.Objects.Web.Theme.Theme
        Implements Composer.Interfaces.IVersionControl

        ''' <summary>
        ''' VersionInformation is filled first. So any ComponentId, CheckInNum or ChangedByUsersId
        ''' supplied by the theme columns overwrites what VersionControl read from the same row.
        ''' </summary>
        Public Sub New(ByVal row As DataRow)
            VersionInformation.FillFromDataRow(row)
            FillFromDataRow(row)
        End Sub

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Same value as CheckInNum, so writing either one changes both.
        ''' </summary>
        Public Property ThemeNum() As Integer
            Get
                Return Me.VersionInformation.CheckInNum
            End Get
            Set(ByVal value As Integer)
                Me.VersionInformation.CheckInNum = value
            End Set
        End Property

        ''' <summary>
        ''' Has a DataMember but no DataField column. In this class, only FillFromDataRow sets it
        ''' from a row, using a themetags_changed column.
        ''' </summary>
        <DataMember(Name:="ThemeTagsChanged", EmitDefaultValue:=False)> _
        Private m_ThemeTagsChanged As Boolean

        Public Property ThemeTagsChanged() As Boolean
            Get
                Return m_ThemeTagsChanged
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_ThemeTagsChanged, Value, "ThemeTagsChanged", True)
            End Set
        End Property

#Region "IVersionControl"


        Public Property CheckInNum() As Integer Implements Composer.Interfaces.IVersionControl.CheckInNum
            Get
                Return Me.VersionInformation.CheckInNum
            End Get
            Set(ByVal value As Integer)
                Me.VersionInformation.CheckInNum = value
            End Set
        End Property

        Public Property ComponentId() As Integer Implements Composer.Interfaces.IVersionControl.ComponentId
            Get
                Return Me.VersionInformation.ComponentId
            End Get
            Set(ByVal value As Integer)
                ' Keeps the base ThemeId equal to the version ComponentId; for example, setting 42
                ' makes both 42. Reading ComponentId still returns the VersionControl value.
                Me.VersionInformation.ComponentId = value
                'this line of code is hack to make this componet work with Theme and Theme subclass
                Me.ThemeId = value
            End Set
        End Property

        Public Property CustomerId() As Short Implements Composer.Interfaces.IVersionControl.CustomerId
            Get
                Return Me.VersionInformation.CustomerId
            End Get
            Set(ByVal value As Short)
                Me.VersionInformation.CustomerId = value
            End Set
        End Property

        Public Property TargetProductTypeVersionCode() As String Implements Composer.Interfaces.IVersionControl.TargetProductTypeVersionCode
            Get
                Return Me.VersionInformation.TargetProductTypeVersionCode
            End Get
            Set(ByVal value As String)
                Me.VersionInformation.TargetProductTypeVersionCode = value
            End Set
        End Property

        Public Property TargetProductTypeVersionDescription() As String Implements Composer.Interfaces.IVersionControl.TargetProductTypeVersionDescription
            Get
                Return Me.VersionInformation.TargetProductTypeVersionDescription
            End Get
            Set(ByVal value As String)
                Me.VersionInformation.TargetProductTypeVersionDescription = value
            End Set
        End Property

        Public Property TargetProductTypeVersionId() As Integer Implements Composer.Interfaces.IVersionControl.TargetProductTypeVersionId
            Get
                Return Me.VersionInformation.TargetProductTypeVersionId
            End Get
            Set(ByVal value As Integer)
                Me.VersionInformation.TargetProductTypeVersionId = value
            End Set
        End Property

        Public Property ChangedByUser() As String Implements Composer.Interfaces.IVersionControl.ChangedByUser
            Get
                Return Me.VersionInformation.ChangedByUser
            End Get
            Set(ByVal value As String)
                Me.VersionInformation.ChangedByUser = value
            End Set
        End Property

        Public Property ChangedByUsersId() As Integer Implements Composer.Interfaces.IVersionControl.ChangedByUsersId
            Get
                Return Me.VersionInformation.ChangedByUsersId
            End Get
            Set(ByVal value As Integer)
                Me.VersionInformation.ChangedByUsersId = value
            End Set
        End Property

        Public Property LastModifiedDate() As Date Implements Composer.Interfaces.IVersionControl.LastModifiedDate
            Get
                Return Me.VersionInformation.LastModifiedDate
            End Get
            Set(ByVal value As Date)
                Me.VersionInformation.LastModifiedDate = value
            End Set
        End Property

        Public Property CheckedOutUser() As String Implements Composer.Interfaces.IVersionControl.CheckedOutUser
            Get
                Return Me.VersionInformation.CheckedOutUser
            End Get
            Set(ByVal value As String)
                Me.VersionInformation.CheckedOutUser = value
            End Set
        End Property

        Public Property CheckedOutUsersId() As Integer Implements Composer.Interfaces.IVersionControl.CheckedOutUsersId
            Get
                Return Me.VersionInformation.CheckedOutUsersId
            End Get
            Set(ByVal value As Integer)
                Me.VersionInformation.CheckedOutUsersId = value
            End Set
        End Property

        Public Property WorkspaceId() As Integer Implements Composer.Interfaces.IVersionControl.WorkspaceId
            Get
                Return Me.VersionInformation.WorkspaceId
            End Get
            Set(ByVal value As Integer)
                Me.VersionInformation.WorkspaceId = value
            End Set
        End Property

        Public Property HasChanged() As Boolean
            Get
                Return Me.VersionInformation.HasChanged
            End Get
            Set(ByVal value As Boolean)
                Me.VersionInformation.HasChanged = value
            End Set
        End Property


        <DataMember(Name:="VersionInformation", EmitDefaultValue:=False)> _
        Private m_VersionInformation As Composer.Objects.VersionControl

        ''' <summary>
        ''' Created on first read and stored through SetFieldValue, so every wrapper property can
        ''' use it without a null test. That includes an object deserialized without a
        ''' VersionInformation member. The property is private but still reachable through the
        ''' IVersionControl member it implements.
        ''' </summary>
        Private ReadOnly Property VersionInformation() As Composer.Objects.VersionControl Implements Composer.Interfaces.IVersionControl.VersionInformation
            Get
                If m_VersionInformation Is Nothing Then
                    Me.SetFieldValue(Of Composer.Objects.VersionControl)(m_VersionInformation, New Composer.Objects.VersionControl, "VersionInformation", True)
                End If
                Return m_VersionInformation
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Every column is optional, and a missing column leaves its property unchanged. A present
        ''' column holding DBNull makes Field(Of Integer) or Field(Of Boolean) throw, while Field(Of
        ''' String) and Field(Of Byte()) return Nothing.
        ''' </summary>
        Public Sub FillFromDataRow(ByVal row As System.Data.DataRow) Implements Composer.Interfaces.IVersionControl.FillFromDataRow

            ' fill properties: note these may not be there 
            ' depending on the query used to get this datarow

            With row
                If .Table.Columns.Contains("theme_id") Then
                    ' Goes through the ComponentId property, so a theme_id value also sets
                    ' ThemeId.
                    Me.ComponentId = .Field(Of Integer)("theme_id")
                End If
                If .Table.Columns.Contains("customertheme_num") Then
                    Me.VersionInformation.CheckInNum = .Field(Of Integer)("customertheme_num")
                End If
                If .Table.Columns.Contains("added_by_users_id") Then
                    ' The adding user is stored as ChangedByUsersId; this method reads no separate
                    ' changed-by column.
                    Me.VersionInformation.ChangedByUsersId = .Field(Of Integer)("added_by_users_id")
                End If
                If .Table.Columns.Contains("themetags_changed") Then
                    Me.ThemeTagsChanged = .Field(Of Boolean)("themetags_changed")
                End If
                If .Table.Columns.Contains("theme_name") Then
                    Me.ThemeName = .Field(Of String)("theme_name")
                End If
                If .Table.Columns.Contains("logo") Then
                    Me.Logo = .Field(Of Byte())("logo")
                End If
                If .Table.Columns.Contains("use_logo") Then
                    Me.UseLogo = .Field(Of Boolean)("use_logo")
                End If
                If .Table.Columns.Contains("use_menu_flair") Then
                    Me.UseMenuFlair = .Field(Of Boolean)("use_menu_flair")
                End If
                If .Table.Columns.Contains("button_style") Then
                    Me.ButtonStyle = .Field(Of String)("button_style")
                End If
                If .Table.Columns.Contains("special_control_theme") Then
                    Me.SpecialControl = .Field(Of String)("special_control_theme")
                End If
            End With
        End Sub

    End Class


End Namespace
