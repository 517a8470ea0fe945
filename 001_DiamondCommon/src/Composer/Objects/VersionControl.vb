' Carries the version-control state of one component: check-in number, target product type
' version, who last changed it, and who has it checked out and in which workspace. Unlike the
' other record classes here, its fields carry no DataField attributes. Values come in through
' FillFromDataRow, which copies a column only when the row's table has it and assigns through the
' public setters. The DataRow constructor runs that fill at once, while the parameterless one
' leaves every field at its type default. VersionInformation returns the instance itself, so code
' holding only IVersionControl can reach the concrete object.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Composer.Interfaces
Imports Diamond.Common.Objects

Namespace Composer.Objects
    Public Class VersionControl
        Inherits InsObject
        Implements IVersionControl

        ''' <summary>
        ''' Leaves strings as Nothing, numbers at 0, HasChanged False and LastModifiedDate at
        ''' DateTime.MinValue; callers fill it through the properties or FillFromDataRow.
        ''' </summary>
        Sub New()
        End Sub

        Sub New(row As DataRow)
            ' Missing columns are skipped rather than rejected, so a row from a query that returns
            ' only some of the columns still builds an object.
            FillFromDataRow(row)
        End Sub

#Region "Properties"

        ''' <summary>
        ''' Every member below uses EmitDefaultValue:=False, so zero ids, False, Nothing strings and
        ''' DateTime.MinValue are left out of serialized output. No callback in this class turns
        ''' absent strings back into String.Empty.
        ''' </summary>
        <DataMember(Name:="CheckInNum", EmitDefaultValue:=False)> _
        Private m_CheckInNum As Integer

        <DataMember(Name:="ComponentId", EmitDefaultValue:=False)> _
        Private m_ComponentId As Integer

        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
        Private m_CustomerId As Short

        <DataMember(Name:="TargetProductTypeVersionCode", EmitDefaultValue:=False)> _
        Private m_TargetProductTypeVersionCode As String

        <DataMember(Name:="TargetProductTypeVersionDescription", EmitDefaultValue:=False)> _
        Private m_TargetProductTypeVersionDescription As String

        <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=False)> _
        Private m_TargetProductTypeVersionId As Integer

        <DataMember(Name:="ChangedByUser", EmitDefaultValue:=False)> _
        Private m_ChangedByUser As String

        ''' <summary>
        ''' The field name m_ChangedByUsesId differs from its serialized name ChangedByUsersId, so
        ''' renaming the field does not change what is written.
        ''' </summary>
        <DataMember(Name:="ChangedByUsersId", EmitDefaultValue:=False)> _
        Private m_ChangedByUsesId As Integer

        ''' <summary>
        ''' Non-nullable here, unlike the Date? fields in the other classes, so an unset value is
        ''' DateTime.MinValue rather than Nothing or 1/1/1800.
        ''' </summary>
        <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> _
        Private m_LastModifiedDate As DateTime

        <DataMember(Name:="CheckedOutUser", EmitDefaultValue:=False)> _
        Private m_CheckedOutUser As String

        <DataMember(Name:="CheckedOutUsersId", EmitDefaultValue:=False)> _
        Private m_CheckedOutUsersId As Integer

        <DataMember(Name:="WorkspaceId", EmitDefaultValue:=False)> _
        Private m_WorkspaceId As Integer

        <DataMember(Name:="HasChanged", EmitDefaultValue:=False)> _
        Private m_HasChanged As Boolean


        Public Property CheckInNum() As Integer Implements IVersionControl.CheckInNum
            Get
                Return m_CheckInNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_CheckInNum, value, "CheckInNum")
            End Set
        End Property

        Public Property ComponentId() As Integer Implements IVersionControl.ComponentId
            Get
                Return m_ComponentId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ComponentId, value, "ComponentId")
            End Set
        End Property

        Public Property CustomerId() As Short Implements IVersionControl.CustomerId
            Get
                Return m_CustomerId
            End Get
            Set(value As Short)
                SetFieldValue(m_CustomerId, value, "CustomerId")
            End Set
        End Property

        Public Property TargetProductTypeVersionCode() As String Implements IVersionControl.TargetProductTypeVersionCode
            Get
                Return m_TargetProductTypeVersionCode
            End Get
            Set(value As String)
                SetFieldValue(m_TargetProductTypeVersionCode, value, "TargetProductTypeVersionCode")
            End Set
        End Property

        Public Property TargetProductTypeVersionDescription() As String Implements IVersionControl.TargetProductTypeVersionDescription
            Get
                Return m_TargetProductTypeVersionDescription
            End Get
            Set(value As String)
                SetFieldValue(m_TargetProductTypeVersionDescription, value, "TargetProductTypeVersionDescription")
            End Set
        End Property

        Public Property TargetProductTypeVersionId() As Integer Implements IVersionControl.TargetProductTypeVersionId
            Get
                Return m_TargetProductTypeVersionId
            End Get
            Set(value As Integer)
                SetFieldValue(m_TargetProductTypeVersionId, value, "TargetProductTypeVersionId")
            End Set
        End Property

        Public Property ChangedByUser() As String Implements IVersionControl.ChangedByUser
            Get
                Return m_ChangedByUser
            End Get
            Set(value As String)
                SetFieldValue(m_ChangedByUser, value, "ChangedByUser")
            End Set
        End Property

        Public Property ChangedByUsersId() As Integer Implements IVersionControl.ChangedByUsersId
            Get
                Return m_ChangedByUsesId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ChangedByUsesId, value, "ChangedByUsersId")
            End Set
        End Property

        Public Property LastModifiedDate() As Date Implements IVersionControl.LastModifiedDate
            Get
                Return m_LastModifiedDate
            End Get
            Set(value As Date)
                SetFieldValue(m_LastModifiedDate, value, "LastModifiedDate")
            End Set
        End Property

        Public Property CheckedOutUser() As String Implements IVersionControl.CheckedOutUser
            Get
                Return m_CheckedOutUser
            End Get
            Set(value As String)
                SetFieldValue(m_CheckedOutUser, value, "CheckedOutUser")
            End Set
        End Property

        Public Property CheckedOutUsersId() As Integer Implements IVersionControl.CheckedOutUsersId
            Get
                Return m_CheckedOutUsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CheckedOutUsersId, value, "CheckedOutUsersId")
            End Set
        End Property

        Public Property WorkspaceId() As Integer Implements IVersionControl.WorkspaceId
            Get
                Return m_WorkspaceId
            End Get
            Set(value As Integer)
                SetFieldValue(m_WorkspaceId, value, "WorkspaceId")
            End Set
        End Property


        ''' <summary>
        ''' Not declared with Implements, so it is reachable only through the concrete type, for
        ''' example via VersionInformation.
        ''' </summary>
        Public Property HasChanged() As Boolean
            Get
                Return m_HasChanged
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_HasChanged, value, "HasChanged")
            End Set
        End Property

        Public ReadOnly Property VersionInformation As VersionControl Implements IVersionControl.VersionInformation
            Get
                ' No copy is made; a change made through the returned object changes this one.
                Return Me
            End Get
        End Property
#End Region

#Region "Methods"

        ''' <summary>
        ''' Each column is read with DataRow.Field(Of T), which needs the stored value to be exactly
        ''' of type T. A DBNull in a column read as Integer, Short, Date or Boolean throws, while
        ''' the String columns give Nothing. Called on an existing object, it leaves properties
        ''' whose columns are absent at their current values.
        ''' </summary>
        Public Sub FillFromDataRow(row As DataRow) Implements IVersionControl.FillFromDataRow
            With row
                If .Table.Columns.Contains("target_producttypeversion_id") Then
                    ' Assigned through the property rather than the field, so each value goes
                    ' through SetFieldValue just as a caller's set would.
                    TargetProductTypeVersionId = .Field(Of Integer)("target_producttypeversion_id")
                End If
                If .Table.Columns.Contains("target_producttypeversion_code") Then
                    TargetProductTypeVersionCode = .Field(Of String)("target_producttypeversion_code")
                End If
                If .Table.Columns.Contains("version_dscr") Then
                    ' The source column is version_dscr, not a name that matches the property, so
                    ' a query must return it under that name.
                    TargetProductTypeVersionDescription = .Field(Of String)("version_dscr")
                End If
                If .Table.Columns.Contains("checkin_num") Then
                    CheckInNum = .Field(Of Integer)("checkin_num")
                End If
                If .Table.Columns.Contains("component_id") Then
                    ComponentId = .Field(Of Integer)("component_id")
                End If
                If .Table.Columns.Contains("customer_id") Then
                    ' Read as Short to match CustomerId; a customer_id column typed as a 32-bit
                    ' integer makes this cast throw.
                    CustomerId = .Field(Of Short)("customer_id")
                End If
                If .Table.Columns.Contains("changed_by_user") Then
                    ChangedByUser = .Field(Of String)("changed_by_user")
                End If
                If .Table.Columns.Contains("changed_by_users_id") Then
                    ChangedByUsersId = .Field(Of Integer)("changed_by_users_id")
                End If
                If .Table.Columns.Contains("last_modified_date") Then
                    ' The target is a non-nullable Date, so a DBNull last_modified_date throws
                    ' here instead of leaving DateTime.MinValue.
                    LastModifiedDate = .Field(Of Date)("last_modified_date")
                End If
                If .Table.Columns.Contains("checked_out_user") Then
                    CheckedOutUser = .Field(Of String)("checked_out_user")
                End If
                If .Table.Columns.Contains("checked_out_users_id") Then
                    CheckedOutUsersId = .Field(Of Integer)("checked_out_users_id")
                End If
                If .Table.Columns.Contains("workspace_id") Then
                    WorkspaceId = .Field(Of Integer)("workspace_id")
                End If
                If .Table.Columns.Contains("has_changed") Then
                    ' A table without has_changed leaves HasChanged as it was, which is False for
                    ' an object built by either constructor.
                    HasChanged = .Field(Of Boolean)("has_changed")
                End If
            End With
        End Sub

#End Region
    End Class

End Namespace
