' Holds one merge link row: its own id, the ids of a source and a target revision log entry, and
' optional description texts for the source and target versions. Attributes map each value to a
' column and to a serialized member. RevisionLogEntry keeps these objects in its MergeLinks list
' and exposes them through its Children registry. There is only a default constructor, so every
' value is set through the properties, each of which writes through SetFieldValue2.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Composer.Objects
    ''' <summary>
    ''' This data contract namespace lacks the composer segment that RevisionLogEntry and
    ''' RevisionLogMetadataLink use, so XML for this type is qualified differently, and changing the
    ''' namespace changes the serialized contract.
    ''' </summary>
    <Serializable()> _
<CLSCompliant(True)> _
<System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Composer", "RevisionLogMergeLink", "revisionlogmergelink_id", New String() {"revisionlogmergelink_id"})> _
<DataFieldMissing("added_date")> _
<System.Diagnostics.DebuggerDisplay("{DebuggerDisplayValue,nq}")> _
    Public Class RevisionLogMergeLink
        Inherits InsTableObject

#Region " Private Member Variables "

        <DataField("revisionlogmergelink_id")> _
        <System.Runtime.Serialization.DataMember(Name:="RevisionLogMergeLinkId", EmitDefaultValue:=False)> _
        Protected m_RevisionLogMergeLinkId As Integer

        <DataField("source_revisionlog_id")> _
        <System.Runtime.Serialization.DataMember(Name:="SourceRevisionLogId", EmitDefaultValue:=False)> _
        Protected m_SourceRevisionLogId As Integer

        <DataField("source_version_dscr", True)> _
        <System.Runtime.Serialization.DataMember(Name:="SourceProductTypeVersionDescription", EmitDefaultValue:=False)> _
        Protected m_SourceProductTypeVersionDescription As String

        <DataField("target_version_dscr", True)> _
        <System.Runtime.Serialization.DataMember(Name:="TargetProductTypeVersionDescription", EmitDefaultValue:=False)> _
        Protected m_TargetProductTypeVersionDescription As String

        ''' <summary>
        ''' The column is spelled target_revisionLog_id and the member TargetRevisionlogId. These
        ''' spellings are what the mapping and the serialized contract use, so renaming either one
        ''' changes what is read and written.
        ''' </summary>
        <DataField("target_revisionLog_id")> _
        <System.Runtime.Serialization.DataMember(Name:="TargetRevisionlogId", EmitDefaultValue:=False)> _
        Protected m_TargetRevisionLogId As Integer

#End Region

#Region " Constructor(s) "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' For example, source 10, target 11 and link id 3 display as "SourceRevisionLogId 10,
        ''' TargetRevisionLogId 11 (Id 3)".
        ''' </summary>
        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                Return $"SourceRevisionLogId {Me.SourceRevisionLogId}, TargetRevisionLogId {Me.TargetRevisionLogId} (Id {Me.RevisionLogMergeLinkId})"
            End Get
        End Property

        Public Property RevisionLogMergeLinkId As Integer
            Get
                Return Me.m_RevisionLogMergeLinkId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_RevisionLogMergeLinkId, value, "RevisionLogMergeLinkId", True)
            End Set
        End Property

        Public Property SourceRevisionLogId As Integer
            Get
                Return Me.m_SourceRevisionLogId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_SourceRevisionLogId, value, "SourceRevisionLogId", True)
            End Set
        End Property

        Public Property SourceProductTypeVersionDescription As String
            Get
                Return Me.m_SourceProductTypeVersionDescription
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue2(Of String)(Me.m_SourceProductTypeVersionDescription, value, "SourceProductTypeVersionDescription", True)
            End Set
        End Property

        Public Property TargetProductTypeVersionDescription As String
            Get
                Return Me.m_TargetProductTypeVersionDescription
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue2(Of String)(Me.m_TargetProductTypeVersionDescription, value, "TargetProductTypeVersionDescription", True)
            End Set
        End Property

        Public Property TargetRevisionLogId As Integer
            Get
                Return Me.m_TargetRevisionLogId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_TargetRevisionLogId, value, "TargetRevisionLogId", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
