' Models one revision log row as a table object: attributes map its fields to columns and to
' serialized members, and it carries three child lists for merge entries, merge links and metadata
' links. Callers build an entry with a constructor. They attach changed table rows with
' AddTableChange or copy them from another entry with AddEntryDetails. UpdateCompareChanges folds
' comparison text into CompareChanges. AddMergeRevisionEntry derives one child entry per target
' product type version by shallow-copying this entry's column-mapped scalars and resetting its
' identity, and Children exposes the three lists by name.
Imports System.Runtime.Serialization
Imports System.Text
Imports Diamond.Common.Attributes
Imports Diamond.Common.Diagnostics
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Extensions
Imports Ralrolor.RuleEngine.Common
Imports Ralrolor.RuleEngine.Common.Common

Namespace Composer.Objects
    ''' <summary>
    ''' The KnownType attributes let the data contract serializer handle the nested
    ''' RevisionLogEntry, merge link and metadata link lists carried by this type.
    ''' </summary>
    <Serializable()>
    <CLSCompliant(True)>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/composer")>
    <DataTable("Connection_Composer", "RevisionLog", "revisionlog_id", {"revisionlog_id"})>
    <DataFieldMissing("added_date")>
    <DebuggerDisplay("{DebuggerDisplayValue,nq}")>
    <KnownType(GetType(RevisionLogEntry))>
    <KnownType(GetType(RevisionLogMergeLink))>
    <KnownType(GetType(RevisionLogMetadataLink))>
    Public Class RevisionLogEntry
        Inherits InsTableObject

#Region " Private Member Variables "

        ''' <summary>
        ''' Every data member in this class uses EmitDefaultValue False, so zero, False and Nothing
        ''' values are left out of serialized output and read back as defaults.
        ''' </summary>
        <DataField("checkin_comment")>
        <DataMember(Name:="CheckInComment", EmitDefaultValue:=False)>
        Protected m_CheckInComment As String

        ''' <summary>
        ''' Neither serializer carries this registry, so after deserialization it is Nothing and the
        ''' Children getter rebuilds it on first access.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of RevisionLogEntry)

        <DataField("compare_changes")>
        <DataMember(Name:="CompareChanges", EmitDefaultValue:=False)>
        Protected m_CompareChanges As String

        <DataField("component_id")>
        <DataMember(Name:="ComponentId", EmitDefaultValue:=False)>
        Protected m_ComponentId As Integer

        <DataField("componenttype_id")>
        <DataMember(Name:="ComponentTypeId", EmitDefaultValue:=False)>
        Protected m_ComponentTypeId As Integer

        <DataField("componenttype_name", True)>
        <DataMember(Name:="ComponentTypeName", EmitDefaultValue:=False)>
        Protected m_ComponentTypeName As String

        <DataField("customer_id")>
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)>
        Protected m_CustomerId As Short

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        <DataField("is_legacy_record", True)>
        <DataMember(Name:="IsLegacyRecord", EmitDefaultValue:=False)>
        Protected m_IsLegacyRecord As Boolean

        ''' <summary>
        ''' This member has no DataField, so it is never mapped to a column. It starts as an empty
        ''' list, but a Children setter can replace it with Nothing, which is why
        ''' AddMergeRevisionEntry re-creates it when missing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property MergeEntries As List(Of RevisionLogEntry) = New List(Of RevisionLogEntry)

        ''' <summary>
        ''' The link lists have no DataField either; they travel only through serialization and the
        ''' Children registry, whose setters replace them wholesale.
        ''' </summary>
        <DataMember(Name:="MergeLinks", EmitDefaultValue:=False)>
        Protected m_MergeLinks As List(Of RevisionLogMergeLink) = New List(Of RevisionLogMergeLink)

        <DataMember(Name:="MetadataLinks", EmitDefaultValue:=False)>
        Protected m_MetadataLinks As List(Of RevisionLogMetadataLink) = New List(Of RevisionLogMetadataLink)

        <DataField("module_id")>
        <DataMember(Name:="ModuleId", EmitDefaultValue:=False)>
        Protected m_ModuleId As Integer

        <DataField("producttypeversion_id")>
        <DataMember(Name:="ProductTypeVersionId", EmitDefaultValue:=False)>
        Protected m_ProductTypeVersionId As Integer

        <DataField("revisionlog_id")>
        <DataMember(Name:="RevisionLogId", EmitDefaultValue:=False)>
        Protected m_RevisionLogId As Integer

        <DataField("specific_component_id", True)>
        <DataMember(Name:="SpecificComponentId", EmitDefaultValue:=False)>
        Protected m_SpecificComponentId As Integer

        <DataField("specific_component_num", True)>
        <DataMember(Name:="SpecificComponentNumber", EmitDefaultValue:=False)>
        Protected m_SpecificComponentNumber As Integer

        <DataField("ticket_number", True)>
        <DataMember(Name:="TicketNumber", EmitDefaultValue:=False)>
        Protected m_TicketNumber As Integer

        <DataField("composerusers_id")>
        <DataMember(Name:="UserId", EmitDefaultValue:=False)>
        Protected m_UserId As Integer

        <DataField("composerusers_name", True)>
        <DataMember(Name:="UserName", EmitDefaultValue:=False)>
        Protected m_UserName As String

        <DataField("version_dscr", True)>
        <DataMember(Name:="VersionDescription", EmitDefaultValue:=False)>
        Protected m_VersionDescription As String

#End Region

#Region " Constructor(s) "

        ''' <summary>
        ''' The list fields get their declared empty-list initializers during construction, so a new
        ''' entry starts with empty rather than missing child lists.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The description always comes from the caller. With a null row nothing else is set.
        ''' Otherwise customer, product type version and user values are read from the row, with the
        ''' user id taken from its checked_out_users_id column.
        ''' </summary>
        Public Sub New(ByVal description As String, ByVal row As DataRow)
            Me.New()

            Me.Description = description

            If row Is Nothing Then Return

            CustomerId = Utility.GetFieldValue(Of Short)(row, "customer_id")
            ProductTypeVersionId = Utility.GetFieldValue(Of Integer)(row, "producttypeversion_id")
            UserId = Utility.GetFieldValue(Of Integer)(row, "checked_out_users_id")
        End Sub

        ''' <summary>
        ''' The six values go through their properties, while component, revision and ticket ids
        ''' stay 0 until assigned.
        ''' </summary>
        Public Sub New(ByVal checkInComment As String, ByVal customerId As Short, ByVal description As String, ByVal moduleId As Integer, ByVal productTypeVersionId As Integer, ByVal userId As Integer)
            Me.New()
            Me.CheckInComment = checkInComment
            Me.CustomerId = customerId
            Me.Description = description
            Me.ModuleId = moduleId
            Me.ProductTypeVersionId = productTypeVersionId
            Me.UserId = userId
        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Every settable property writes through SetFieldValue2 with the backing field and its own
        ''' name. Direct writes to m_ fields, as the Children setters do for the link lists, do not
        ''' take that path.
        ''' </summary>
        Public Property CheckInComment As String
            Get
                Return Me.m_CheckInComment
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue2(Of String)(Me.m_CheckInComment, value, "CheckInComment", True)
            End Set
        End Property

        ''' <summary>
        ''' Built once per instance on top of the base children. Each registration pairs a list's
        ''' property name with an accessor that wraps that list as an InsCollection, and a setter
        ''' that stores a collection back as a new list.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                ' The registry is created on the first read, wrapping MyBase.Children, and the
                ' same instance is returned afterwards.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of RevisionLogEntry)(MyBase.Children)
                    ' A null collection passed to a setter leaves the list as Nothing.
                    ' MergeEntries is written through its property, but the two link lists are
                    ' written through their fields because their properties are read-only.
                    m_Children.Add(Of InsCollection(Of RevisionLogEntry))("MergeEntries", Function(x) x.MergeEntries.ToInsCollection, Sub(x, y) x.MergeEntries = y?.ToList())
                    m_Children.Add(Of InsCollection(Of RevisionLogMergeLink))("MergeLinks", Function(x) x.MergeLinks.ToInsCollection, Sub(x, y) x.m_MergeLinks = y?.ToList())
                    m_Children.Add(Of InsCollection(Of RevisionLogMetadataLink))("MetadataLinks", Function(x) x.MetadataLinks.ToInsCollection, Sub(x, y) x.m_MetadataLinks = y?.ToList())
                End If

                Return m_Children
            End Get
        End Property

        Public Property CompareChanges As String
            Get
                Return Me.m_CompareChanges
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue2(Of String)(Me.m_CompareChanges, value, "CompareChanges", True)
            End Set
        End Property

        Public Property ComponentId As Integer
            Get
                Return Me.m_ComponentId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_ComponentId, value, "ComponentId", True)
            End Set
        End Property

        Public Property ComponentTypeId As Integer
            Get
                Return Me.m_ComponentTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_ComponentTypeId, value, "ComponentTypeId", True)
            End Set
        End Property

        Public Property ComponentTypeName As String
            Get
                Return Me.m_ComponentTypeName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue2(Of String)(Me.m_ComponentTypeName, value, "ComponentTypeName", True)
            End Set
        End Property

        Public Property CustomerId As Short
            Get
                Return Me.m_CustomerId
            End Get
            Set(ByVal value As Short)
                Me.SetFieldValue2(Of Short)(Me.m_CustomerId, value, "CustomerId", True)
            End Set
        End Property

        ''' <summary>
        ''' The same text serves ToString; for example, description Fix with id 5, customer 2 and
        ''' version 7 gives "Fix (Id 5, Customer 2, PTV 7)".
        ''' </summary>
        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                Return $"{Me.Description} (Id {Me.RevisionLogId}, Customer {Me.CustomerId}, PTV {Me.ProductTypeVersionId})"
            End Get
        End Property

        Public Property Description As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue2(Of String)(Me.m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' Only metadata links count, so an entry holding compare text or merge entries but no
        ''' metadata links reports False.
        ''' </summary>
        Public ReadOnly Property HasChanges As Boolean
            Get
                Return m_MetadataLinks.SafeCount > 0
            End Get
        End Property

        Public Property IsLegacyRecord As Boolean
            Get
                Return Me.m_IsLegacyRecord
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue2(Of Boolean)(Me.m_IsLegacyRecord, value, "IsLegacyRecord", True)
            End Set
        End Property

        ''' <summary>
        ''' Both link properties return the live lists, so callers such as AddTableChange add to
        ''' them directly.
        ''' </summary>
        Public ReadOnly Property MergeLinks As List(Of RevisionLogMergeLink)
            Get
                Return m_MergeLinks
            End Get
        End Property

        Public ReadOnly Property MetadataLinks As List(Of RevisionLogMetadataLink)
            Get
                Return m_MetadataLinks
            End Get
        End Property

        Public Property ModuleId As Integer
            Get
                Return Me.m_ModuleId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_ModuleId, value, "ModuleId", True)
            End Set
        End Property

        Public Property ProductTypeVersionId As Integer
            Get
                Return Me.m_ProductTypeVersionId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_ProductTypeVersionId, value, "ProductTypeVersionId", True)
            End Set
        End Property

        Public Property RevisionLogId As Integer
            Get
                Return Me.m_RevisionLogId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_RevisionLogId, value, "RevisionLogId", True)
            End Set
        End Property

        Public Property SpecificComponentId As Integer
            Get
                Return Me.m_SpecificComponentId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_SpecificComponentId, value, "SpecificComponentId", True)
            End Set
        End Property

        Public Property SpecificComponentNumber As Integer
            Get
                Return Me.m_SpecificComponentNumber
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_SpecificComponentNumber, value, "SpecificComponentNumber", True)
            End Set
        End Property

        Public Property TicketNumber As Integer
            Get
                Return Me.m_TicketNumber
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_TicketNumber, value, "TicketNumber", True)
            End Set
        End Property

        Public Property UserId As Integer
            Get
                Return Me.m_UserId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_UserId, value, "UserId", True)
            End Set
        End Property

        Public Property UserName As String
            Get
                Return Me.m_UserName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue2(Of String)(Me.m_UserName, value, "UserName", True)
            End Set
        End Property

        Public Property VersionDescription As String
            Get
                Return Me.m_VersionDescription
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue2(Of String)(Me.m_VersionDescription, value, "VersionDescription", True)
            End Set
        End Property

#End Region

#Region " Public Methods "

        ''' <summary>
        ''' A null other is ignored. Its compare text goes through UpdateCompareChanges, so a value
        ''' equal ignoring case is not appended twice. Each of its metadata links is copied into a
        ''' new link object rather than shared, carrying table id, keys, workspace and table name
        ''' but not the link's own id or revision log id.
        ''' </summary>
        Public Sub AddEntryDetails(ByVal other As RevisionLogEntry)
            If other Is Nothing Then Return

            Me.UpdateCompareChanges(other.CompareChanges)

            ' When the list is missing, the null-conditional count yields Nothing, which If treats
            ' as False, so the loop is skipped.
            If other.MetadataLinks?.Count > 0 Then
                For Each link In other.MetadataLinks
                    Me.MetadataLinks.Add(New RevisionLogMetadataLink(link.TableId, link.MetadataKey, link.WorkspaceId) With
                        {
                            .PreviousMetadataKey = link.PreviousMetadataKey,
                            .TableName = link.TableName
                        })
                Next
            End If
        End Sub

        ''' <summary>
        ''' Returns Nothing when the merge version reports no changes. For example, two calls for
        ''' version 12 with different change lists yield one merge entry whose CompareChanges holds
        ''' both texts joined by a space, and the second call returns that same object.
        ''' </summary>
        Public Function AddMergeRevisionEntry(ByVal mergeVersion As ComponentCanMergeToVersion) As RevisionLogEntry
            If If(mergeVersion.ChangesBetweenVersions?.Count, 0) = 0 Then Return Nothing

            If Me.MergeEntries Is Nothing Then Me.MergeEntries = New List(Of RevisionLogEntry)
            ' Matching is by ProductTypeVersionId alone, so this method creates at most one merge
            ' entry per target version.
            Dim result As RevisionLogEntry = Me.MergeEntries.FirstOrDefault(Function(x) x.ProductTypeVersionId = mergeVersion.ProductTypeVersionId)

            If result IsNot Nothing Then
                result.UpdateCompareChanges(ConvertComponentChangesToString(mergeVersion.ChangesBetweenVersions))
            Else
                ' The copy brings every column-mapped scalar of this entry, including
                ' RevisionLogId and the customer, module and user ids. The lines below then
                ' replace the compare text and the product type version.
                result = Me.CreateNewShallowCopy
                result.CompareChanges = ConvertComponentChangesToString(mergeVersion.ChangesBetweenVersions)
                result.ProductTypeVersionId = mergeVersion.ProductTypeVersionId

                result.MergeLinks?.Clear()
                result.MergeEntries?.Clear()
                result.MetadataLinks?.Clear()

                ' The copied id is reset to 0 and the object is marked new through SetIsNewValue,
                ' so it is handled as a separate row instead of as this entry.
                result.RevisionLogId = 0
                result.SetIsNewValue(True)

                Me.MergeEntries.Add(result)
            End If

            Return result
        End Function

        Public Function AddTableChange(ByVal tableId As Integer, ByVal metadataKey As Integer, ByVal workspaceId As Integer, Optional ByVal previousMetadataKey As Integer = Nothing, Optional ByVal tableName As String = Nothing) As RevisionLogMetadataLink
            Dim link As New RevisionLogMetadataLink(tableId, metadataKey, workspaceId)
            Me.MetadataLinks.Add(link)

            link.PreviousMetadataKey = previousMetadataKey
            link.TableName = tableName

            Return link
        End Function

        ''' <summary>
        ''' Only members that the field cache reports with a DataField attribute, that are neither
        ''' arrays nor generic types, and that can be both read and written are copied. Lists, the
        ''' children registry and MergeEntries therefore stay at the new instance's defaults.
        ''' </summary>
        Private Function CreateNewShallowCopy() As RevisionLogEntry
            Dim result As New RevisionLogEntry

            For Each fi In Cache.Fields(GetType(RevisionLogEntry))
                If fi.DataFieldAttribute Is Nothing Then Continue For
                ' When FieldInfo is missing, these null-conditional checks yield Nothing, which If
                ' treats as False, so such members are not skipped here.
                If fi.FieldInfo?.FieldType?.IsArray Then Continue For
                If fi.FieldInfo?.FieldType?.IsGenericType Then Continue For
                If fi.CanRead = False OrElse fi.CanWrite = False Then Continue For

                fi.SafeSetterInvoke(result, fi.Getter(Me))
            Next

            Return result
        End Function

        Public Overrides Function ToString() As String
            Return DebuggerDisplayValue
        End Function

        ''' <summary>
        ''' Writes a multi-line summary to System.Diagnostics.Trace. Comment and description appear
        ''' only when not blank and module id only when positive, while the other ids always appear,
        ''' followed by one block per metadata link. Any exception while building, including from a
        ''' missing link list, goes to DebugUtils.TraceException instead of escaping.
        ''' </summary>
        Public Sub Trace()
            Try
                Dim sb As New StringBuilder

                sb.AppendLine

                If Not String.IsNullOrWhiteSpace(Me.CheckInComment) Then sb.AppendFormat("CheckInComment: {0}", CheckInComment).AppendLine
                sb.AppendFormat("CustomerId: {0}", Me.CustomerId).AppendLine
                If Not String.IsNullOrWhiteSpace(Me.Description) Then sb.AppendFormat("Description: {0}", Me.Description).AppendLine
                If Me.ModuleId > 0 Then sb.AppendFormat("ModuleId: {0}", Me.ModuleId).AppendLine
                sb.AppendFormat("ProductTypeVersionId: {0}", Me.ProductTypeVersionId).AppendLine
                sb.AppendFormat("ComponentId: {0}", Me.ComponentId).AppendLine
                sb.AppendFormat("ComponentTypeId: {0}", Me.ComponentTypeId).AppendLine

                For Each link In Me.MetadataLinks
                    sb.AppendLine()

                    sb.AppendFormat("MetadataKey: {0}", link.MetadataKey).AppendLine
                    sb.AppendFormat("TableId: {0}", link.TableId).AppendLine
                    sb.AppendFormat("WorkspaceId: {0}", link.WorkspaceId).AppendLine
                Next

                System.Diagnostics.Trace.WriteLine(sb.ToString)
            Catch ex As Exception
                DebugUtils.TraceException(ex, "", True)
            End Try
        End Sub

        ''' <summary>
        ''' A non-empty change list is converted to text and handed to the string overload, while
        ''' Nothing or an empty list leaves CompareChanges untouched.
        ''' </summary>
        Public Sub UpdateCompareChanges(ByVal changes As List(Of ComponentChanges))
            If changes?.Count > 0 Then
                UpdateCompareChanges(ConvertComponentChangesToString(changes))
            End If
        End Sub

        ''' <summary>
        ''' Appends rather than replaces. Empty input is ignored and an empty current value is
        ''' simply replaced. Text equal to the whole current value ignoring case is skipped, and
        ''' anything else is trimmed and joined with one space. For example, "A " plus " b" gives "A
        ''' b", and "abc" plus "ABC" stays "abc"; once the value is "A b", adding "b" again gives "A
        ''' b b", because only a whole-value match is skipped.
        ''' </summary>
        Public Sub UpdateCompareChanges(ByVal changes As String)
            If String.IsNullOrEmpty(changes) Then Return

            If String.IsNullOrEmpty(Me.CompareChanges) Then
                Me.CompareChanges = changes
            ElseIf String.Compare(Me.CompareChanges, changes, StringComparison.OrdinalIgnoreCase) <> 0 Then
                Me.CompareChanges = (Me.CompareChanges.Trim & " " & changes.Trim).Trim
            End If
        End Sub

#End Region

    End Class
End Namespace
