' Defines serializable data objects that link authority groups to product version ranges and
' decide whether a named authority applies to a given version. ModuleComposerAuthorityGroup holds
' a module id and a collection of ComposerAuthorityGroup entries. Its AuthorityIsActive finds an
' entry by Description and hands the version string to that entry's IsActive, which checks it
' against the entry's begin and end version descriptions read as integers. ComposerAuthority adds
' nothing to Authority. DataTable and DataField attributes carry table and column names, and
' DataMember names fix the serialized contract.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace Composer.Objects

    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable("connection_composer", "ComposerAuthorityGroup", "", New String() {"composerusers_id"})>
    Public Class ComposerAuthorityGroup
        Inherits AuthorityGroup

        ''' <summary>
        ''' A begin id of zero makes IsActive return False for every version, so zero means no range
        ''' has been assigned.
        ''' </summary>
        <DataMember(Name:="BeginProductTypeVersionId", EmitDefaultValue:=False)>
        Protected m_BeginProductTypeVersionId As Integer

        <DataMember(Name:="EndProductTypeVersionId", EmitDefaultValue:=False)>
        Protected m_EndProductTypeVersionId As Integer

        ''' <summary>
        ''' IsActive reads this as an integer, so it must hold digits only (for example "100"); a
        ''' dotted form such as "1.0.0" fails to parse and the group never matches.
        ''' </summary>
        <DataMember(Name:="BeginProductTypeVersionDescription", EmitDefaultValue:=False)>
        Protected m_BeginProductTypeVersionDescription As String

        ''' <summary>
        ''' If this does not parse as an integer, including when it is Nothing or empty, the range
        ''' has no upper bound.
        ''' </summary>
        <DataMember(Name:="EndProductTypeVersionDescription", EmitDefaultValue:=False)>
        Protected m_EndProductTypeVersionDescription As String

        ''' <summary>
        ''' Serialized and shown by ToString, but IsActive does not read this flag.
        ''' </summary>
        <DataMember(Name:="Active", EmitDefaultValue:=False)>
        Protected m_Active As Boolean


        Public Property BeginProductTypeVersionId() As Integer
            Get
                Return m_BeginProductTypeVersionId
            End Get
            Set(ByVal Value As Integer)
                m_BeginProductTypeVersionId = Value
            End Set
        End Property

        Public Property EndProductTypeVersionId() As Integer
            Get
                Return m_EndProductTypeVersionId
            End Get
            Set(ByVal Value As Integer)
                m_EndProductTypeVersionId = Value
            End Set
        End Property

        Public Property BeginProductTypeVersionDescription() As String
            Get
                Return m_BeginProductTypeVersionDescription
            End Get
            Set(ByVal Value As String)
                m_BeginProductTypeVersionDescription = Value
            End Set
        End Property

        Public Property EndProductTypeVersionDescription() As String
            Get
                Return m_EndProductTypeVersionDescription
            End Get
            Set(ByVal Value As String)
                m_EndProductTypeVersionDescription = Value
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal Value As Boolean)
                m_Active = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns True only when the version parses after dot removal, the begin id is nonzero,
        ''' the begin description parses, and the version lies in range. Example: begin "100" and
        ''' end "200" with "1.5.0" gives 150, so the result is True. With end "" the result is True
        ''' for anything from 100 up. version_dscr must not be Nothing because Replace is called on
        ''' it.
        ''' </summary>
        Public Function IsActive(version_dscr As String) As Boolean
            Dim result As Boolean = False
            ' Dropping the dots joins the parts into one number, so "1.2.3" is compared as 123.
            version_dscr = version_dscr.Replace(".", "")
            Dim version_num As Integer
            If Integer.TryParse(version_dscr, version_num) Then
                If Not BeginProductTypeVersionId = 0 Then
                    Dim int_begin_version As Integer
                    ' Both descriptions are parsed again on each call, so later changes to them
                    ' take effect immediately.
                    Dim begin_is_int As Boolean = Integer.TryParse(BeginProductTypeVersionDescription, int_begin_version)
                    Dim int_end_version As Integer
                    Dim end_is_int As Boolean = Integer.TryParse(EndProductTypeVersionDescription, int_end_version)
                    If begin_is_int Then
                        If version_num >= int_begin_version Then
                            If end_is_int Then
                                ' Both bounds are inclusive, so a version equal to the end value
                                ' is still active.
                                result = version_num <= int_end_version
                            Else
                                result = True
                            End If
                        End If
                    End If
                End If
            End If

            Return result
        End Function

        Public Overrides Function ToString() As String
            ' Uses the Description inherited from the base, which is also the key that
            ' AuthorityIsActive matches on.
            Return MyBase.Description + ", Active: " + Active.ToString
        End Function

    End Class

    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable("connection_composer", "ComposerAuthority", "", New String() {"composerauthority_id"})>
    Public Class ComposerAuthority
        Inherits Authority

    End Class

    ''' <summary>
    ''' to store active information on each authorityGroup
    ''' </summary>
    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable("connection_composer", "ModuleComposerAuthorityGroupLink", "", New String() {"modulecomposerauthoritygrouplink_id"})>
    Partial Public Class ModuleComposerAuthorityGroup
        Inherits InsObject

        ''' <summary>
        ''' DataField gives the column name that this id maps to.
        ''' </summary>
        <DataField("modulecomposerauthoritygrouplink_id")>
        <DataMember(Name:="ModuleComposerAuthorityGroupId", EmitDefaultValue:=False)>
        Protected m_ModuleComposerAuthorityGroupId As Integer

        <DataField("module_id")>
        <DataMember(Name:="ModuleId", EmitDefaultValue:=False)>
        Protected m_ModuleId As Short

        <DataMember(Name:="ComposerAuthorityGroups", EmitDefaultValue:=False)>
        Protected m_ComposerAuthorityGroups As InsCollection(Of ComposerAuthorityGroup)

        ''' <summary>
        ''' Initializes a new instance of the ModuleComposerAuthorityGroup class.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <exclude/>
        Public Property ModuleComposerAuthorityGroupId() As Integer
            Get
                Return m_ModuleComposerAuthorityGroupId
            End Get
            Set(ByVal Value As Integer)
                m_ModuleComposerAuthorityGroupId = Value
            End Set
        End Property

        Public Property ModuleId() As Short
            Get
                Return m_ModuleId
            End Get
            Set(ByVal Value As Short)
                m_ModuleId = Value
            End Set
        End Property

        Public Property ComposerAuthorityGroups() As InsCollection(Of ComposerAuthorityGroup)
            Get
                ' Created on first read, so callers can add groups without checking for Nothing.
                If m_ComposerAuthorityGroups Is Nothing Then m_ComposerAuthorityGroups = New InsCollection(Of ComposerAuthorityGroup)
                Return (CType(m_ComposerAuthorityGroups, InsCollection(Of ComposerAuthorityGroup)))
            End Get
            Set(ByVal value As InsCollection(Of ComposerAuthorityGroup))
                m_ComposerAuthorityGroups = value
            End Set
        End Property

        Public Function AuthorityIsActive(authorityName As String, version As String) As Boolean
            Dim isActive As Boolean = False
            ' Reads the field rather than the property, so the collection must already exist
            ' through the getter, the setter or deserialization. If no group's Description equals
            ' authorityName, the result stays False.
            Dim groupObject As ComposerAuthorityGroup = m_ComposerAuthorityGroups.Find(Function(x) x.Description = authorityName)
            If groupObject IsNot Nothing Then
                isActive = groupObject.IsActive(version)
            End If
            Return isActive
        End Function


    End Class

End Namespace
