' Links a workflow to an attachment by their two integer ids and carries the attachment's file
' name. The DataTable attribute lists workflow_id and attachment_id as the columns for the link.
' The second constructor presets only the attachment id, leaving WorkflowId for the caller to fill
' in.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace Objects.Workflow
<Serializable()> _
    <KnownType(GetType(WorkflowAttachmentLink))> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "WorkflowAttachmentLink")> _
    <DataTable("Connection_Company", "WorkflowAttachmentLink", "", New String() {"workflow_id", "attachment_id"})> _
    Public Class WorkflowAttachmentLink
        Inherits InsObject

#Region "Fields"
        <DataField("workflow_id")> _
        <DataMember(Name:="WorkflowId", EmitDefaultValue:=False)> _
        Protected m_WorkflowId As Integer

        <DataField("attachment_id")> _
        <DataMember(Name:="AttachmentId", EmitDefaultValue:=False)> _
        Protected m_AttachmentId As Integer

        <DataField("filename", True)> _
        <DataMember(Name:="FileName", EmitDefaultValue:=False)> _
        Protected m_FileName As String

#End Region

#Region "Constructor"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Writes the field directly instead of going through the AttachmentId setter, so
        ''' SetFieldValue is not called for this initial value.
        ''' </summary>
        Public Sub New(ByVal attachmentId As Integer)
            MyBase.New()
            m_AttachmentId = attachmentId
        End Sub

#End Region


#Region "Properties"
        ''' <summary>
        ''' A zero WorkflowId is not emitted under EmitDefaultValue False, so a link built with only
        ''' the attachment id travels without a workflow member.
        ''' </summary>
        Public Property WorkflowId() As Integer
            Get
                Return m_WorkflowId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_WorkflowId, value, "WorkflowId", True)
            End Set
        End Property

        Public Property AttachmentId() As Integer
            Get
                Return m_AttachmentId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AttachmentId, value, "AttachmentId", True)
            End Set
        End Property

        Public Property FileName() As String
            Get
                Return m_FileName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FileName, value, "FileName", True)
            End Set
        End Property
#End Region


#Region "Methods"
        ''' <summary>
        ''' These hooks change nothing, so FileName goes out as stored. Nothing is omitted under
        ''' EmitDefaultValue False, while an empty string is not the default for a string and is
        ''' still written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region

    End Class
End Namespace
