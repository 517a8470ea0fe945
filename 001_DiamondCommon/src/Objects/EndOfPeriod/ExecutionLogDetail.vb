Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.EndOfPeriod

Namespace Objects.EndOfPeriod
''' <summary>
''' One detail row of an end-of-period execution log. It is keyed by the log id plus the detail
''' number, and it uses connection_company, as the log itself does.
''' </summary>
<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/EndOfPeriod")> _
<Attributes.DataTable("connection_company", "EOPExecutionLogDetail", "", New String() {"eopexecutionlog_id", "eopexecutionlogdetail_num"})> _
<Attributes.DataFieldMissing("added_date")> _
Public Class ExecutionLogDetail
    Inherits InsTableObject

#Region " EOPExecutionLogDetail Fields "

    ''' <summary>
    ''' Holds one end-of-period execution log detail row as protected fields. Attributes map each
    ''' field to a database column and to a data contract member name, so the same values serve both
    ''' table storage and serialization. Every public property reads its field directly. Every
    ''' setter sends the write through the inherited SetFieldValue, passing the field, the new
    ''' value, the property's name and True. Only the AssemblyClassNamespaceName setter changes a
    ''' value before storing it, by cutting it to 255 characters.
    ''' </summary>
    <Attributes.DataField("complete_count")> <System.Runtime.Serialization.DataMember(Name:="CompleteCount", EmitDefaultValue:=False)> Protected m_CompleteCount As Integer
    ''' <summary>
    ''' ConfigurationId and ConfigurationProcessNumber are Short, so they hold values from -32768 to
    ''' 32767. Converting a larger Integer into them overflows.
    ''' </summary>
    <Attributes.DataField("eopconfiguration_id")> <System.Runtime.Serialization.DataMember(Name:="ConfigurationId", EmitDefaultValue:=False)> Protected m_ConfigurationId As Short
    <Attributes.DataField("eopconfigurationprocesslist_num")> <System.Runtime.Serialization.DataMember(Name:="ConfigurationProcessNumber", EmitDefaultValue:=False)> Protected m_ConfigurationProcessNumber As Short
    ''' <summary>
    ''' EndDate is stored independently of StartDate, and nothing in this class checks that it falls
    ''' after StartDate.
    ''' </summary>
    <Attributes.DataField("end_date")> <System.Runtime.Serialization.DataMember(Name:="EndDate", EmitDefaultValue:=False)> Protected m_EndDate As Date
    <Attributes.DataField("eopexecutionlog_id")> <System.Runtime.Serialization.DataMember(Name:="ExecutionLogId", EmitDefaultValue:=False)> Protected m_ExecutionLogId As Integer
    ''' <summary>
    ''' A Short, so one log can number at most 32767 details.
    ''' </summary>
    <Attributes.DataField("eopexecutionlogdetail_num")> <System.Runtime.Serialization.DataMember(Name:="ExecutionLogDetailNumber", EmitDefaultValue:=False)> Protected m_ExecutionLogDetailNumber As Short
    ''' <summary>
    ''' Success, failure, complete and item counts are stored independently. Nothing here checks
    ''' that they add up.
    ''' </summary>
    <Attributes.DataField("failure_count")> <System.Runtime.Serialization.DataMember(Name:="FailureCount", EmitDefaultValue:=False)> Protected m_FailureCount As Integer
    <Attributes.DataField("item_count")> <System.Runtime.Serialization.DataMember(Name:="ItemCount", EmitDefaultValue:=False)> Protected m_ItemCount As Integer
    ''' <summary>
    ''' The status is typed as the ProcessStatusType enum, so the stored number is read as a member
    ''' of that enum. Like the other fields, a value of 0 is left out when serialized.
    ''' </summary>
    <Attributes.DataField("eopprocessstatustype_id")> <System.Runtime.Serialization.DataMember(Name:="ProcessStatusTypeId", EmitDefaultValue:=False)> Protected m_ProcessStatusTypeId As ProcessStatusType
    ''' <summary>
    ''' Unset dates remain Date.MinValue and are omitted from the serialized form because
    ''' EmitDefaultValue is False.
    ''' </summary>
    <Attributes.DataField("start_date")> <System.Runtime.Serialization.DataMember(Name:="StartDate", EmitDefaultValue:=False)> Protected m_StartDate As Date
    ''' <summary>
    ''' With EmitDefaultValue False, a zero count is left out of the serialized output. For example,
    ''' a detail with SuccessCount 0 and FailureCount 3 serializes FailureCount only. On
    ''' deserializing, SuccessCount stays 0 because that is the Integer default.
    ''' </summary>
    <Attributes.DataField("success_count")> <System.Runtime.Serialization.DataMember(Name:="SuccessCount", EmitDefaultValue:=False)> Protected m_SuccessCount As Integer
    ''' <summary>
    ''' A Nothing value is left out of the serialized output. Text stored through the property is
    ''' limited to 255 characters by its setter.
    ''' </summary>
    <Attributes.DataField("assembly_class_namespace_name")> <System.Runtime.Serialization.DataMember(Name:="AssemblyClassNamespaceName", EmitDefaultValue:=False)> Protected m_AssemblyClassNamespaceName As String

#End Region

#Region " CONSTRUCTORS "

    ''' <summary>
    ''' Only runs the base constructor, so every field starts at its type default: 0 for the counts,
    ''' numbers and status, Date.MinValue for the dates, and Nothing for the string.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region " PUBLIC PROPERTIES "

    Public Property CompleteCount() As Integer
        Get
            Return m_CompleteCount
        End Get
        Set(ByVal value As Integer)
            ' The property name is passed as a string literal, so renaming a property means
            ' updating this literal to match. Every setter below follows the same pattern.
            SetFieldValue(m_CompleteCount, value, "CompleteCount", True)
        End Set
    End Property

    Public Property ConfigurationId() As Short
        Get
            Return m_ConfigurationId
        End Get
        Set(ByVal value As Short)
            SetFieldValue(m_ConfigurationId, value, "ConfigurationId", True)
        End Set
    End Property

    Public Property ConfigurationProcessNumber() As Short
        Get
            Return m_ConfigurationProcessNumber
        End Get
        Set(ByVal value As Short)
            SetFieldValue(m_ConfigurationProcessNumber, value, "ConfigurationProcessNumber", True)
        End Set
    End Property

    Public Property EndDate() As Date
        Get
            Return m_EndDate
        End Get
        Set(ByVal value As Date)
            SetFieldValue(m_EndDate, value, "EndDate", True)
        End Set
    End Property

    Public Property ExecutionLogId() As Integer
        Get
            Return m_ExecutionLogId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ExecutionLogId, value, "ExecutionLogId", True)
        End Set
    End Property

    Public Property ExecutionLogDetailNumber() As Short
        Get
            Return m_ExecutionLogDetailNumber
        End Get
        Set(ByVal value As Short)
            SetFieldValue(m_ExecutionLogDetailNumber, value, "ExecutionLogDetailNumber", True)
        End Set
    End Property

    Public Property FailureCount() As Integer
        Get
            Return m_FailureCount
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_FailureCount, value, "FailureCount", True)
        End Set
    End Property

    Public Property ItemCount() As Integer
        Get
            Return m_ItemCount
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ItemCount, value, "ItemCount", True)
        End Set
    End Property

    Public Property ProcessStatusTypeId() As ProcessStatusType
        Get
            Return m_ProcessStatusTypeId
        End Get
        Set(ByVal value As ProcessStatusType)
            SetFieldValue(m_ProcessStatusTypeId, value, "ProcessStatusTypeId", True)
        End Set
    End Property

    Public Property StartDate() As Date
        Get
            Return m_StartDate
        End Get
        Set(ByVal value As Date)
            SetFieldValue(m_StartDate, value, "StartDate", True)
        End Set
    End Property

    Public Property SuccessCount() As Integer
        Get
            Return m_SuccessCount
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_SuccessCount, value, "SuccessCount", True)
        End Set
    End Property

    Public Property AssemblyClassNamespaceName() As String
        Get
            Return m_AssemblyClassNamespaceName
        End Get
        Set(ByVal value As String)
            ' Values longer than 255 characters are cut to the first 255 characters, for example
            ' 300 characters become 255. Shorter values are stored unchanged.
            If Global.Diamond.Common.Extensions.SafeLength(value) > 255 Then
                ' Substring runs only after the length check has passed, so the string is longer
                ' than 255 characters and the call cannot read past its end.
                value = value.Substring(0, 255)
            End If
            ' The possibly shortened value is what reaches SetFieldValue, so text stored through
            ' this setter never exceeds 255 characters.
            SetFieldValue(m_AssemblyClassNamespaceName, value, "AssemblyClassNamespaceName", True)
        End Set
    End Property

#End Region

End Class
End Namespace
