' Holds one row of a medical billing print log as a serializable data contract. Each row carries
' the claim control id, the claim number, the claimant number and name, a file name, a printed
' flag with a reason text, and two task flags. Each field carries a DataField column name and a
' DataMember name, and sits behind a property whose setter goes through the inherited
' SetFieldValue. The serialization callbacks at the end deal with FileName alone: they drop it
' from output when blank and restore String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.TableInfo

Namespace Objects.ThirdParty

#Region " CorvelMedicalBillingPrintLog "
    ''' <summary>
    ''' DataTable repeats the id field's column name in both of its last two arguments. The
    ''' DataField text on each field gives the column that field maps to.
    ''' </summary>
    <Serializable(), _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    DataLoader("Connection_Company", "CorvelMedicalBillingPrintLog"), _
    DataTable("Connection_Company", "CorvelMedicalBillingPrintLog", "corvelmedicalbillingprintlog_id", "corvelmedicalbillingprintlog_id")> _
    Public Class CorvelMedicalBillingPrintLog
        Inherits InsTableObject
        ' ############################################################
        ' ### Standard members for the Loader classes to work
        ' ############################################################
#Region " Data Members "
        ''' <summary>
        ''' Stays Nothing until the property getter first reads it, when a new IdValue is created,
        ''' so the property never returns Nothing.
        ''' </summary>
        <DataField("corvelmedicalbillingprintlog_id")> _
        <DataMember(Name:="CorvelMedicalBillingPrintLogId", EmitDefaultValue:=False)> _
        Protected m_CorvelMedicalBillingPrintLogId As IdValue
        ''' <summary>
        ''' A ClaimControlId or ClaimantNum of 0 equals the Int32 default, so
        ''' EmitDefaultValue:=False leaves it out and a reader gets 0 back.
        ''' </summary>
        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Int32
        ''' <summary>
        ''' The serialization callbacks do not touch ClaimNumber, ClaimantName or NotPrintedReason.
        ''' EmitDefaultValue drops only Nothing for strings, so an empty value here is written as an
        ''' empty element rather than omitted.
        ''' </summary>
        <DataField("claim_number", True)> _
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
        Protected m_ClaimNumber As String = String.Empty
        <DataField("claimant_num")> _
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Protected m_ClaimantNum As Int32
        <DataField("claimant_display_name", True)> _
        <DataMember(Name:="ClaimantName", EmitDefaultValue:=False)> _
        Protected m_ClaimantName As String = String.Empty
        ''' <summary>
        ''' This is the only field the callbacks change. "" or " " is set to Nothing before writing
        ''' and so omitted, then restored to String.Empty afterwards, and a FileName missing from
        ''' input becomes String.Empty after reading.
        ''' </summary>
        <DataField("file_name")> <DataMember(Name:="FileName", EmitDefaultValue:=False)> Private m_FileName As String = String.Empty
        ''' <summary>
        ''' A False flag matches the Boolean default and is omitted on write, and a missing flag
        ''' reads back as False, so omitting the flag and writing False give the same result.
        ''' </summary>
        <DataField("printed_indicator")> <DataMember(Name:="PrintedIndicator", EmitDefaultValue:=False)> Private m_PrintedIndicator As Boolean
        <DataField("not_printed_reason")> <DataMember(Name:="NotPrintedReason", EmitDefaultValue:=False)> Protected m_NotPrintedReason As String = String.Empty
        <DataField("adjuster_task_indicator")> <DataMember(Name:="AdjusterTaskIndicator", EmitDefaultValue:=False)> Private m_AdjusterTaskIndicator As Boolean
        <DataField("workflow_queue_task_indicator")> <DataMember(Name:="WorkflowQueueTaskIndicator", EmitDefaultValue:=False)> Private m_WorkflowQueueTaskIndicator As Boolean
#End Region
        ' #################################################
        ' Public Properties
        Public Property CorvelMedicalBillingPrintLogId As IdValue
            Get
                If m_CorvelMedicalBillingPrintLogId Is Nothing Then m_CorvelMedicalBillingPrintLogId = New IdValue
                Return (Me.m_CorvelMedicalBillingPrintLogId)
            End Get
            Set(value As IdValue)
                ' Every setter in this class hands the field, the new value, the property name and
                ' True to the inherited SetFieldValue rather than assigning the field itself.
                SetFieldValue(Of IdValue)(m_CorvelMedicalBillingPrintLogId, value, "CorvelMedicalBillingPrintLogId", True)
            End Set
        End Property

        Public Property ClaimControlId As Int32
            Get
                Return (Me.m_ClaimControlId)
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimNumber As String
            Get
                Return (Me.m_ClaimNumber)
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property

        Public Property ClaimantNum As Int32
            Get
                Return (Me.m_ClaimantNum)
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimantName As String
            Get
                Return (Me.m_ClaimantName)
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ClaimantName, value, "ClaimantName", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns String.Empty rather than Nothing for a new object and once any write or read has
        ''' finished, because of the initializer and the callbacks.
        ''' </summary>
        Public Property FileName() As String
            Get
                Return (Me.m_FileName)
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_FileName, value, "FileName", True)
            End Set
        End Property

        Public Property PrintedIndicator() As Boolean
            Get
                Return (Me.m_PrintedIndicator)
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_PrintedIndicator, value, "PrintedIndicator", True)
            End Set
        End Property

        Public Property NotPrintedReason As String
            Get
                Return (Me.m_NotPrintedReason)
            End Get
            Set(value As String)
                ' Stored independently of PrintedIndicator; nothing in this class sets, clears or
                ' checks it when the flag changes.
                SetFieldValue(Of String)(m_NotPrintedReason, value, "NotPrintedReason", True)
            End Set
        End Property

        Public Property AdjusterTaskIndicator() As Boolean
            Get
                Return (Me.m_AdjusterTaskIndicator)
            End Get
            Set(value As Boolean)
                ' AdjusterTaskIndicator and WorkflowQueueTaskIndicator are separate flags, and
                ' this class links neither to PrintedIndicator.
                SetFieldValue(Of Boolean)(m_AdjusterTaskIndicator, value, "AdjusterTaskIndicator", True)
            End Set
        End Property

        Public Property WorkflowQueueTaskIndicator() As Boolean
            Get
                Return (Me.m_WorkflowQueueTaskIndicator)
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_WorkflowQueueTaskIndicator, value, "WorkflowQueueTaskIndicator", True)
            End Set
        End Property

        ' ###############################################
#Region " Serialization Hookups "
        ''' <summary>
        ''' OnSerializingMethod is called during serialization of this object.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Set any specific value that needs to be serialized
            If String.IsNullOrWhiteSpace(Me.m_FileName) Then Me.m_FileName = Nothing
        End Sub

        ''' <summary>
        ''' OnSerializedMethod is called after serialization of this object is completed.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' set any value you don't want serialized back to its default state
            If Me.m_FileName Is Nothing Then Me.m_FileName = String.Empty
        End Sub

        ''' <summary>
        ''' OnDeserializedMethod is called after deserialization of this object is completed.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' handle any nulls or whatever for deserialized objects
            If Me.m_FileName Is Nothing Then Me.m_FileName = String.Empty
        End Sub
#End Region

    End Class
#End Region

End Namespace
