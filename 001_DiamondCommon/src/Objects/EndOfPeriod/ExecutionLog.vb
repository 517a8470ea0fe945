' Records one run of an end-of-period configuration: the configuration id, start and end dates,
' service job and user ids, and a system version string. The record is mapped to its table through
' DataField attributes and carried by data-contract serialization. It has no Create factory and no
' collections, so a plain New instance is complete. Setters all go through the base SetFieldValue,
' and three serialization callbacks keep SystemVersion as String.Empty in memory while omitting
' blank values from the payload.
Imports Diamond.Common.Attributes

Namespace Objects.EndOfPeriod

    <Serializable()>
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/EndOfPeriod")>
    <Diamond.Common.Attributes.DataTable("connection_company", "EOPExecutionLog", "eopexecutionlog_id", "eopexecutionlog_id")>
    Public Class ExecutionLog
        Inherits Global.Diamond.Common.Objects.InsTableObject

#Region " Members "

        ''' <summary>
        ''' Int16 to match the eopconfiguration_id key held by Configuration.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ConfigurationId", EmitDefaultValue:=False)>
        <DataField("eopconfiguration_id")>
        Protected m_ConfigurationId As Int16

        ''' <summary>
        ''' A non-nullable Date: an unset value is Date.MinValue, which EmitDefaultValue False
        ''' leaves out of the payload and which is also what a missing EndDate deserializes to;
        ''' StartDate behaves the same way.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        <DataField("end_date")>
        Protected m_EndDate As Date

        ''' <summary>
        ''' Integer, unlike the Int16 ids of the configuration tables; eopexecutionlog_id is also
        ''' the column named in the table attribute.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ExecutionLogId", EmitDefaultValue:=False)>
        <DataField("eopexecutionlog_id")>
        Protected m_ExecutionLogId As Integer

        <System.Runtime.Serialization.DataMember(Name:="ServiceProcessJobId", EmitDefaultValue:=False)>
        <DataField("serviceprocessjob_id")>
        Protected m_ServiceProcessJobId As Integer

        <System.Runtime.Serialization.DataMember(Name:="StartDate", EmitDefaultValue:=False)>
        <DataField("start_date")>
        Protected m_StartDate As Date

        <System.Runtime.Serialization.DataMember(Name:="SystemVersion", EmitDefaultValue:=False)>
        <DataField("system_version")>
        Protected m_SystemVersion As String

        <System.Runtime.Serialization.DataMember(Name:="UserId", EmitDefaultValue:=False)>
        <DataField("users_id")>
        Protected m_UserId As Integer

#End Region

#Region " Properties "

        Public Property ConfigurationId() As Int16
            Get
                Return m_ConfigurationId
            End Get
            Set(ByVal value As Int16)
                SetFieldValue(m_ConfigurationId, value, "ConfigurationId", True)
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

        Public Property ServiceProcessJobId() As Integer
            Get
                Return m_ServiceProcessJobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ServiceProcessJobId, value, "ServiceProcessJobId", True)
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

        Public Property SystemVersion() As String
            Get
                Return m_SystemVersion
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SystemVersion, value, "SystemVersion", True)
            End Set
        End Property

        Public Property UserId() As Integer
            Get
                Return m_UserId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UserId, value, "UserId", True)
            End Set
        End Property

#End Region

#Region " Serialization "

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A version that is Nothing, empty or whitespace becomes Nothing so the member is
            ' omitted when written.
            If String.IsNullOrWhiteSpace(m_SystemVersion) Then m_SystemVersion = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Restores String.Empty after writing; a whitespace-only version string comes back
            ' empty, not as its original text.
            If m_SystemVersion Is Nothing Then m_SystemVersion = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A payload without SystemVersion leaves the field Nothing; this makes it String.Empty
            ' so readers never get Nothing from the deserialized object.
            If m_SystemVersion Is Nothing Then m_SystemVersion = String.Empty
        End Sub

#End Region

    End Class

End Namespace
