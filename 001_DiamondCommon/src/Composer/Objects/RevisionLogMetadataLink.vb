' Holds one metadata link row tying a revision log entry to a changed table row. It keeps the
' table id, the current and previous metadata keys, the owning revision log id and its own id, all
' mapped to columns, plus a table name. WorkspaceId is serialized but has no DataField, so it is
' never mapped to a column. RevisionLogEntry creates these through AddTableChange and
' AddEntryDetails with the three-argument constructor, then sets the previous key and table name
' afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Composer.Objects
    <Serializable()> _
<CLSCompliant(True)> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/composer")> _
<DataTable("Connection_Composer", "RevisionLogMetadataLink", "revisionlogmetadatalink_id", New String() {"revisionlogmetadatalink_id"})> _
<DataFieldMissing("added_date")> _
<System.Diagnostics.DebuggerDisplay("{DebuggerDisplayValue,nq}")> _
    Public Class RevisionLogMetadataLink
        Inherits InsTableObject

#Region " Private Member Variables "

        <DataField("metadata_key")> _
        <System.Runtime.Serialization.DataMember(Name:="MetadataKey", EmitDefaultValue:=False)> _
        Protected m_MetadataKey As Integer

        ''' <summary>
        ''' This key stays 0 when AddTableChange is called without its optional argument, and with
        ''' EmitDefaultValue False that 0 is left out of serialized output.
        ''' </summary>
        <DataField("previous_metadata_key")> _
        <System.Runtime.Serialization.DataMember(Name:="PreviousMetadataKey", EmitDefaultValue:=False)> _
        Protected m_PreviousMetadataKey As Integer

        <DataField("revisionlog_id")> _
        <System.Runtime.Serialization.DataMember(Name:="RevisionLogId", EmitDefaultValue:=False)> _
        Protected m_RevisionLogId As Integer

        <DataField("revisionlogmetadatalink_id")> _
        <System.Runtime.Serialization.DataMember(Name:="RevisionLogMetadataLinkId", EmitDefaultValue:=False)> _
        Protected m_RevisionLogMetadataLinkId As Integer

        <DataField("table_id")> _
        <System.Runtime.Serialization.DataMember(Name:="TableId", EmitDefaultValue:=False)> _
        Protected m_TableId As Integer

        <DataField("table_name", True)> _
        <System.Runtime.Serialization.DataMember(Name:="TableName", EmitDefaultValue:=False)> _
        Protected m_TableName As String

        ''' <summary>
        ''' Unlike the other values, this is a plain auto-property, so assigning it does not go
        ''' through SetFieldValue2.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)> _
        Public Property WorkspaceId As Integer

#End Region

#Region " Constructor(s) "

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Table id and metadata key are assigned through their properties, so they pass through
        ''' SetFieldValue2 like any later assignment, while the previous key, table name and ids
        ''' stay at their defaults.
        ''' </summary>
        Public Sub New(ByVal tableId As Integer, ByVal metadataKey As Integer, ByVal workspaceId As Integer)
            Me.New()

            Me.TableId = tableId
            Me.MetadataKey = metadataKey
            Me.WorkspaceId = workspaceId
        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' The Id shown here is RevisionLogId, the owning entry's id, and not
        ''' RevisionLogMetadataLinkId, so several links of one entry display the same Id.
        ''' </summary>
        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                Return $"TableId {Me.TableId}, MetadataKey {Me.MetadataKey}, PreviousMetadataKey {Me.PreviousMetadataKey} (Id {Me.RevisionLogId})"
            End Get
        End Property

        Public Property MetadataKey As Integer
            Get
                Return Me.m_MetadataKey
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_MetadataKey, value, "MetadataKey", True)
            End Set
        End Property

        Public Property PreviousMetadataKey As Integer
            Get
                Return Me.m_PreviousMetadataKey
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_PreviousMetadataKey, value, "PreviousMetadataKey", True)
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

        Public Property RevisionLogMetadataLinkId As Integer
            Get
                Return Me.m_RevisionLogMetadataLinkId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_RevisionLogMetadataLinkId, value, "RevisionLogMetadataLinkId", True)
            End Set
        End Property

        Public Property TableId As Integer
            Get
                Return Me.m_TableId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_TableId, value, "TableId", True)
            End Set
        End Property

        Public Property TableName As String
            Get
                Return Me.m_TableName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue2(Of String)(Me.m_TableName, value, "TableName", True)
            End Set
        End Property

#End Region

#Region " Public Methods "

        ''' <summary>
        ''' This text differs from the debugger display: it includes WorkspaceId and omits the
        ''' previous key and ids. For example, key 40, table 7 and workspace 2 give "Metadata Key 40
        ''' | Table Id 7 | Workspace Id 2".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return $"Metadata Key {Me.MetadataKey} | Table Id {Me.TableId} | Workspace Id {Me.WorkspaceId}"
        End Function

#End Region

    End Class
End Namespace
