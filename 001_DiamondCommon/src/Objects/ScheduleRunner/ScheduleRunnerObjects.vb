Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects

Namespace Objects.ScheduleRunner


    ''' <summary>
    ''' Represents a DataTransferJob job.
    ''' </summary>
    ''' <remarks>
    ''' This class represents the json properties for a DataTransferJob job.
    ''' </remarks>
    <Serializable, DataContract(Name:="DataTransfer", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class DataTransferJob
        Inherits ServiceProcessJob

        ''' <summary>
        ''' This class has no serialization hooks, unlike ServiceProcessJob. Empty strings are
        ''' written as they are, and members missing from a payload stay Nothing after reading. A
        ''' False Delete is left out because False is the Boolean default.
        ''' </summary>
        <DataMember(Name:="DataTransferMethod", emitDefaultValue:=False)> _
        Private m_DataTransferMethod As Diamond.Common.Enums.ScheduleRunner.DataTransferMethod

        <DataMember(Name:="HostName", emitDefaultValue:=False)> _
        Private m_HostName As String

        <DataMember(Name:="UserName", emitDefaultValue:=False)> _
        Private m_UserName As String

        <DataMember(Name:="Password", emitDefaultValue:=False)> _
        Private m_Password As String

        <DataMember(Name:="HostKeyFingerPrint", emitDefaultValue:=False)> _
        Private m_HostKeyFingerPrint As String

        <DataMember(Name:="LocalPath", emitDefaultValue:=False)> _
        Private m_LocalPath As String

        <DataMember(Name:="RemotePath", emitDefaultValue:=False)> _
        Private m_RemotePath As String

        <DataMember(Name:="Delete", emitDefaultValue:=False)> _
        Private m_Delete As Boolean

        <DataMember(Name:="ArchivePath", emitDefaultValue:=False)> _
        Private m_ArchivePath As String

        <DataMember(Name:="AESEncryptionKey", emitDefaultValue:=False)> _
        Private m_AESEncryptionKey As String

        <DataMember(Name:="PGPKey", emitDefaultValue:=False)> _
        Private m_PGPKey As String


        ''' <summary>
        ''' Constructor.
        ''' </summary>
        ''' <remarks>
        ''' Constructor.
        ''' </remarks>
        Public Sub New()
        End Sub


        ''' <summary>
        ''' DataTransferMethod
        ''' </summary>
        ''' <remarks>
        ''' DataTransferMethod specifies how the data is transfered.
        ''' </remarks>
        Public Property DataTransferMethod As Diamond.Common.Enums.ScheduleRunner.DataTransferMethod
            Get
                Return Me.m_DataTransferMethod
            End Get
            Set(value As Diamond.Common.Enums.ScheduleRunner.DataTransferMethod)
                SetFieldValue(Of Diamond.Common.Enums.ScheduleRunner.DataTransferMethod)(Me.m_DataTransferMethod, value, "DataTransferMethod", True)
            End Set
        End Property


        ''' <summary>
        ''' HostName
        ''' </summary>
        ''' <remarks>
        ''' HostName specifies the hostname of the machine the data is being transfered to/from.
        ''' </remarks>
        Public Property HostName As String
            Get
                Return Me.m_HostName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_HostName, value, "HostName", True)
            End Set
        End Property


        ''' <summary>
        ''' UserName
        ''' </summary>
        ''' <remarks>
        ''' UserName specifies the username used to connect to the machine the data is being transfered to/from.
        ''' </remarks>
        Public Property UserName As String
            Get
                Return Me.m_UserName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_UserName, value, "UserName", True)
            End Set
        End Property


        ''' <summary>
        ''' Password
        ''' </summary>
        ''' <remarks>
        ''' Password specifies the password used to connect to the machine the data is being transfered to/from.
        ''' </remarks>
        Public Property Password As String
            Get
                Return Me.m_Password
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_Password, value, "Password", True)
            End Set
        End Property


        ''' <summary>
        ''' HostKeyFingerPrint
        ''' </summary>
        ''' <remarks>
        ''' HostKeyFingerPrint specifies the ssh.net finger print of the system the data is being transfered to/from.
        ''' </remarks>
        Public Property HostKeyFingerPrint As String
            Get
                Return Me.m_HostKeyFingerPrint
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_HostKeyFingerPrint, value, "HostKeyFingerPrint", True)
            End Set
        End Property


        ''' <summary>
        ''' LocalPath
        ''' </summary>
        ''' <remarks>
        ''' LocalPath specifies the location of the local file or files to be copied.
        ''' </remarks>
        Public Property LocalPath As String
            Get
                Return Me.m_LocalPath
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_LocalPath, value, "LocalPath", True)
            End Set
        End Property


        ''' <summary>
        ''' RemotePath
        ''' </summary>
        ''' <remarks>
        ''' RemotePath specifies the location of the remote file or files to be copied.
        ''' </remarks>
        Public Property RemotePath As String
            Get
                Return Me.m_RemotePath
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_RemotePath, value, "RemotePath", True)
            End Set
        End Property


        ''' <summary>
        ''' Delete
        ''' </summary>
        ''' <remarks>
        ''' Delete determines if the file or files should be deleted after being processed
        ''' </remarks>
        Public Property Delete As Boolean
            Get
                Return Me.m_Delete
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(Me.m_Delete, value, "Delete", True)
            End Set
        End Property


        ''' <summary>
        ''' ArchivePath
        ''' </summary>
        ''' <remarks>
        ''' ArchivePath determines where the file or files should be archived after being processed
        ''' </remarks>
        Public Property ArchivePath As String
            Get
                Return Me.m_ArchivePath
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_ArchivePath, value, "ArchivePath", True)
            End Set
        End Property

        ''' <summary>
        ''' AESEncryptionKey
        ''' </summary>
        ''' <remarks>
        ''' AESEncryptionKey determines the encryption key that will be used to encrypt the file or files before they are processed
        ''' </remarks>
        Public Property AESEncryptionKey As String
            Get
                Return Me.m_AESEncryptionKey
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_AESEncryptionKey, value, "AESEncryptionKey", True)
            End Set
        End Property

        ''' <summary>
        ''' PGPKey
        ''' </summary>
        ''' <remarks>
        ''' PGPKey determines the key information that will be used to encrypt the file or files before they are processed
        ''' </remarks>
        Public Property PGPKey As String
            Get
                Return Me.m_PGPKey
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_PGPKey, value, "PGPKey", True)
            End Set
        End Property

    End Class


    ''' <summary>
    ''' Represents a WebRequestJob job.
    ''' </summary>
    ''' <remarks>
    ''' This class represents the json properties for a WebRequestJob job.
    ''' </remarks>
    <Serializable, DataContract(Name:="WebRequest", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class WebRequestJob
        Inherits ServiceProcessJob


        ''' <summary>
        ''' There are no serialization hooks here, so a member missing from a payload stays Nothing
        ''' after reading, and an empty string is written rather than omitted.
        ''' </summary>
        <DataMember(Name:="WebAddress", emitDefaultValue:=False)> _
        Private m_WebAddress As String


        <DataMember(Name:="WebParameters", emitDefaultValue:=False)> _
        Private m_WebParameters As String


        ''' <summary>
        ''' Constructor.
        ''' </summary>
        ''' <remarks>
        ''' Constructor.
        ''' </remarks>
        Public Sub New()
        End Sub


        ''' <summary>
        ''' WebAddress
        ''' </summary>
        ''' <remarks>
        ''' WebAddress specifies the webaddress and page to access.
        ''' </remarks>
        Public Property WebAddress As String
            Get
                Return Me.m_WebAddress
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_WebAddress, value, "WebAddress", True)
            End Set
        End Property


        ''' <summary>
        ''' WebParameters
        ''' </summary>
        ''' <remarks>
        ''' WebParameters specifies the parameters that will be passed to the page.
        ''' </remarks>
        Public Property WebParameters As String
            Get
                Return Me.m_WebParameters
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_WebParameters, value, "WebParameters", True)
            End Set
        End Property

    End Class


    ''' <summary>
    ''' Represents a service process job.
    ''' </summary>
    ''' <remarks>
    ''' This class represents the properites for a service process job.
    ''' </remarks>
    <Serializable, DataContract(Name:="ServiceProcessJob", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "ServiceProcessJob", "serviceprocessjob_id", New String() {"serviceprocessjob_id"})>
<DataFieldMissing("detailstatuscode_id")>
    Partial Public Class ServiceProcessJob
        Inherits InsTableObject

        ''' <summary>
        ''' This field is Protected and is normalized by the serialization hooks of this class,
        ''' which run for the derived job types as well.
        ''' </summary>
        <DataField("description")>
<DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        ''' <summary>
        ''' Job description.
        ''' </summary>
        ''' <remarks>
        ''' Description of the service process job.
        ''' </remarks>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_Description, Value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' Job parameters.
        ''' </summary>
        ''' <remarks>
        ''' Parameters represents a collection of the Job Parameters.
        ''' </remarks>
        Public ReadOnly Property Parameters() As InsCollection(Of ServiceProcessJobParameter)
            Get
                ' The collection is created on first read, so Parameters never returns Nothing.
                ' GetParameterValue, SetParameterValue and DeleteParameter rely on this and do no
                ' null check of their own.
                If Not m_Parameters Is Nothing Then Return m_Parameters
                m_Parameters = New InsCollection(Of ServiceProcessJobParameter)
                Return m_Parameters
            End Get
        End Property

        ''' <summary>
        ''' Primary Key, job Id
        ''' </summary>
        ''' <remarks>Primary Key, job Id</remarks>
        <DataField("serviceprocessjob_id")>
        <DataMember(Name:="ServiceProcessJobId", EmitDefaultValue:=False)>
        Protected m_ServiceProcessJobId As IdValue

        Public Property ServiceProcessJobId() As IdValue
            Get
                Return m_ServiceProcessJobId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(Of IdValue)(m_ServiceProcessJobId, Value, "ServiceProcessJobId", True)
            End Set
        End Property

        ''' <summary>
        ''' Job type id, represents the Service Process List id.
        ''' </summary>
        ''' <remarks>Job type id, represents the Service Process List id.</remarks>
        <DataField("serviceprocesslist_id")>
        <DataMember(Name:="ServiceProcessListId", EmitDefaultValue:=False)>
        Protected m_ServiceProcessListId As Integer

        Public Property ServiceProcessListId() As Integer
            Get
                Return m_ServiceProcessListId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ServiceProcessListId, Value, "ServiceProcessListId", True)
            End Set
        End Property

        ''' <summary>
        ''' Suppress email notification.
        ''' </summary>
        ''' <value>true if email notifications should be suppressed; false otherwise</value>
        ''' <remarks>Suppress email notification</remarks>
        <DataField("suppress_email_notification")>
        <DataMember(Name:="SuppressEmailNotification", EmitDefaultValue:=False)>
        Protected m_SuppressEmailNotification As Boolean

        Public Property SuppressEmailNotification() As Boolean
            Get
                Return m_SuppressEmailNotification
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_SuppressEmailNotification, Value, "SuppressEmailNotification", True)
            End Set
        End Property

        ''' <summary>
        ''' Status of a serviceProcessJob.
        ''' </summary>
        ''' <value>value represents the status of a serviceProcessJob</value>
        ''' <remarks>Status of a serviceProcessJob.</remarks>
        <DataField("status")>
        <DataMember(Name:="Status", EmitDefaultValue:=False)>
        Protected m_Status As Boolean

        Public Property Status() As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_Status, Value, "Status", True)
            End Set
        End Property

        ''' <summary>
        ''' VAR Parameter.
        ''' </summary>
        ''' <remarks>VAR Parameter</remarks>
        <DataField("var_parameter")>
        <DataMember(Name:="VarParameter", EmitDefaultValue:=False)>
        Protected m_VarParameter As String
        <DataMember(Name:="Parameters", EmitDefaultValue:=False)>
        Private m_Parameters As InsCollection(Of ServiceProcessJobParameter)

        Public Property VarParameter() As String
            Get
                Return m_VarParameter
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_VarParameter, Value, "VarParameter", True)
            End Set
        End Property

        Public Sub DeleteParameter(ByVal name As String)
            ' Names match without regard to case, and only the first match in collection order that
            ' is not already Deleted is touched. The parameter is not removed from Parameters; only
            ' its StatusCode changes, and the lookups below then pass over it.
            ' name must not be Nothing, and neither may the Name of any parameter checked before
            ' the match, or ToLowerInvariant throws a NullReferenceException.
            Dim parameter As ServiceProcessJobParameter = Parameters.FirstOrDefault(Function(x) x.StatusCode <> Enums.StatusCode.Deleted AndAlso x.Name.ToLowerInvariant = name.ToLowerInvariant)
            If parameter Is Nothing Then Return
            parameter.StatusCode = Enums.StatusCode.Deleted
        End Sub

        Public Function GetParameterValue(ByVal name As String) As String

            ' Nothing is returned both when there are no parameters and when no name matches.
            ' Integer.TryParse fails on Nothing, which is how the SQLServerJob and EopJob getters
            ' fall back to their defaults.
            Dim result As String = Nothing
            If Parameters.SafeCount > 0 Then
                ' The same case-insensitive first-match rule as DeleteParameter applies, so "Poll
                ' Interval" and "POLL INTERVAL" name the same parameter.
                Dim parameter As ServiceProcessJobParameter = Parameters.FirstOrDefault(Function(x) x.StatusCode <> Enums.StatusCode.Deleted AndAlso x.Name.ToLowerInvariant = name.ToLowerInvariant)
                If parameter IsNot Nothing Then
                    result = parameter.Value
                End If
            End If
            Return result
        End Function

        Public Sub SetParameterValue(ByVal name As String, ByVal dataTypeId As Diamond.Common.Enums.DataType, ByVal value As String)

            ' An existing parameter keeps its own DataTypeId and name casing, and only its Value
            ' is replaced. dataTypeId is used only when a new parameter is appended.
            Dim parameter As ServiceProcessJobParameter = Parameters.FirstOrDefault(Function(x) x.StatusCode <> Enums.StatusCode.Deleted AndAlso x.Name.ToLowerInvariant = name.ToLowerInvariant)
            If parameter IsNot Nothing Then
                parameter.Value = value
            Else
                ' The lookup above runs first, so this method never adds a second live parameter
                ' whose name differs only in case. New parameters go to the end of Parameters.
                Parameters.Add(New ServiceProcessJobParameter(name, dataTypeId, value))
            End If
        End Sub


        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank or whitespace-only value is set to Nothing just before writing, so
            ' EmitDefaultValue:=False leaves the member out of the payload. OnSerializedMethod
            ' then puts back an empty string, not the original text. A Description of "   "
            ' therefore reads as "" on this object once it has been serialized.
            If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
            If String.IsNullOrWhiteSpace(Me.m_VarParameter) Then Me.m_VarParameter = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This restores the empty-string form cleared in OnSerializingMethod. The fields are
            ' assigned directly, not through the property setters, so SetFieldValue is not called
            ' for this change.
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
            If Me.m_VarParameter Is Nothing Then Me.m_VarParameter = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A member left out of the payload arrives as Nothing, and this turns it into an empty
            ' string. After a round trip these two fields are never Nothing.
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
            If Me.m_VarParameter Is Nothing Then Me.m_VarParameter = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' Represents a service process job parameter.
    ''' </summary>
    ''' <remarks>
    ''' This class represents the properites for a service process job parameter.
    ''' </remarks>
    <Serializable, DataContract(Name:="ServiceProcessJobParameter", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "ServiceProcessJobParameter", "", New String() {"serviceprocessjob_id", "serviceprocessjobparameter_num"})>
<DataFieldMissing("added_date")>
    Public Class ServiceProcessJobParameter
        Inherits InsTableObject

        Public Sub New()

        End Sub
        ''' <summary>
        ''' Each value goes through its property setter, so SetFieldValue runs for it. Me.New() runs
        ''' the parameterless constructor first.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal dataTypeId As Diamond.Common.Enums.DataType, ByVal value As String)
            Me.New()
            Me.Name = name
            Me.DataTypeId = dataTypeId
            Me.Value = value
        End Sub

        ''' <summary>
        ''' The Service Process job parameter Data Type.
        ''' </summary>
        ''' <value>data type of job parameter</value>
        ''' <remarks>The job parameter data type.</remarks>
        <DataField("datatype_id")>
        <DataMember(Name:="DataTypeId", EmitDefaultValue:=False)>
        Protected m_DataTypeId As Diamond.Common.Enums.DataType

        Public Property DataTypeId As Diamond.Common.Enums.DataType
            Get
                Return Me.m_DataTypeId
            End Get
            Set(value As Diamond.Common.Enums.DataType)
                SetFieldValue(Of Diamond.Common.Enums.DataType)(Me.m_DataTypeId, value, "DataTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The Service Process job parameter name.
        ''' </summary>
        ''' <value>name of job parameter</value>
        ''' <remarks>The job parameter name.</remarks>
        <DataField("name")>
        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Protected m_Name As String

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_Name, Value, "Name", True)
            End Set
        End Property

        ''' <summary>
        ''' The Service Process job parameter Job ID.
        ''' </summary>
        ''' <value>value represents the ID of a service process job</value>
        ''' <remarks>The Service Process Job ID.</remarks>
        <DataField("serviceprocessjob_id")>
        <DataMember(Name:="ServiceProcessJobId", EmitDefaultValue:=False)>
        Protected m_ServiceProcessJobId As Integer

        Public Property ServiceProcessJobId() As Integer
            Get
                Return m_ServiceProcessJobId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ServiceProcessJobId, Value, "ServiceProcessJobId", True)
            End Set
        End Property

        ''' <summary>
        ''' The Service Process job parameter Job Parameter Number.
        ''' </summary>
        ''' <value>value represents the ID of a service process job parameter</value>
        ''' <remarks>The Service Process Job Parameter Number.</remarks>
        <DataField("serviceprocessjobparameter_num")>
        <DataMember(Name:="ServiceProcessJobParameterNumber", EmitDefaultValue:=False)>
        Protected m_ServiceProcessJobParameterNumber As Integer

        Public Property ServiceProcessJobParameterNumber() As Integer
            Get
                Return m_ServiceProcessJobParameterNumber
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ServiceProcessJobParameterNumber, Value, "ServiceProcessJobParameterNumber", True)
            End Set
        End Property


        ''' <summary>
        ''' Status of a serviceProcessJobParameter.
        ''' </summary>
        ''' <value>value represents the status of a serviceProcessJobParameter</value>
        ''' <remarks>Status of a serviceProcessJobParameter.</remarks>
        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)>
        Protected m_StatusCode As Diamond.Common.Enums.StatusCode

        ''' <summary>
        ''' Unlike the other fields of this class, m_StatusCode has only a DataMember attribute and
        ''' no DataField. DeleteParameter sets it to Deleted.
        ''' </summary>
        Public Property StatusCode() As Diamond.Common.Enums.StatusCode
            Get
                Return m_StatusCode
            End Get
            Set(ByVal Value As Diamond.Common.Enums.StatusCode)
                SetFieldValue(Of Diamond.Common.Enums.StatusCode)(m_StatusCode, Value, "StatusCode", True)
            End Set
        End Property


        ''' <summary>
        ''' The Service Process job parameter value.
        ''' </summary>
        ''' <value>value of job parameter</value>
        ''' <remarks>The job parameter value.</remarks>
        <DataField("value")>
        <DataMember(Name:="Value", EmitDefaultValue:=False)>
        Protected m_Value As String

        Public Property Value() As String
            Get
                Return m_Value
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_Value, Value, "Value", True)
            End Set
        End Property


        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' This is the same blank-to-Nothing step as in ServiceProcessJob. A whitespace-only
            ' Name or Value is left out of the payload and is an empty string on this object
            ' afterwards.
            If String.IsNullOrWhiteSpace(Me.m_Name) Then Me.m_Name = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Value) Then Me.m_Value = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This restores the empty strings cleared before writing. The fields are assigned
            ' directly, bypassing the setters.
            If Me.m_Name Is Nothing Then Me.m_Name = String.Empty
            If Me.m_Value Is Nothing Then Me.m_Value = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A missing Name or Value becomes an empty string. This keeps the ToLowerInvariant
            ' lookups in ServiceProcessJob from throwing on parameters read from a payload.
            If Me.m_Name Is Nothing Then Me.m_Name = String.Empty
            If Me.m_Value Is Nothing Then Me.m_Value = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' Represents a service process list.
    ''' </summary>
    ''' <remarks>
    ''' This class represents the properites for a service process list.
    ''' </remarks>
    <Serializable, DataContract(Name:="ServiceProcessList", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "ServiceProcessList", "", New String() {"serviceprocesslist_id"})>
<DataFieldMissing("added_date", "detailstatuscode_id")>
    Public Class ServiceProcessListItem
        Inherits InsTableObject


        ''' <summary>
        ''' The job type assembly name.
        ''' </summary>
        ''' <value>name of job type</value>
        ''' <remarks>The job type assembly name.</remarks>
        <DataField("assemblyname")>
        <DataMember(Name:="AssemblyName", EmitDefaultValue:=False)>
        Protected m_AssemblyName As String

        Public Property AssemblyName() As String
            Get
                Return m_AssemblyName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_AssemblyName, Value, "AssemblyName", True)
            End Set
        End Property


        ''' <summary>
        ''' The job class name.
        ''' </summary>
        ''' <value>name of job class</value>
        ''' <remarks>The job class name.</remarks>
        <DataField("classname")>
        <DataMember(Name:="ClassName", EmitDefaultValue:=False)>
        Protected m_ClassName As String

        Public Property ClassName() As String
            Get
                Return m_ClassName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_ClassName, Value, "ClassName", True)
            End Set
        End Property

        ''' <summary>
        ''' The Service Process job list Description.
        ''' </summary>
        ''' <value>value represents the description of a service process list item</value>
        ''' <remarks>The Service Process list Description.</remarks>
        <DataField("description")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_Description, Value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' The Service Process List Id.
        ''' </summary>
        ''' <value>value represents the Id of a service process list item</value>
        ''' <remarks>The Service Process job List Id.</remarks>
        <DataField("serviceprocesslist_id")>
        <DataMember(Name:="ServiceProcessListId", EmitDefaultValue:=False)>
        Protected m_ServiceProcessListId As Integer

        Public Property ServiceProcessListId() As Integer
            Get
                Return m_ServiceProcessListId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ServiceProcessListId, Value, "ServiceProcessListId", True)
            End Set
        End Property

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' All three strings follow the same rule: blank values are cleared so
            ' EmitDefaultValue:=False omits them, and they come back afterwards as empty strings
            ' rather than their original whitespace.
            If String.IsNullOrWhiteSpace(Me.m_AssemblyName) Then Me.m_AssemblyName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ClassName) Then Me.m_ClassName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This puts the empty-string form back after writing. The fields are assigned
            ' directly, not through SetFieldValue.
            If Me.m_AssemblyName Is Nothing Then Me.m_AssemblyName = String.Empty
            If Me.m_ClassName Is Nothing Then Me.m_ClassName = String.Empty
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members missing from the payload become empty strings, so none of the three fields
            ' is Nothing after reading.
            If Me.m_AssemblyName Is Nothing Then Me.m_AssemblyName = String.Empty
            If Me.m_ClassName Is Nothing Then Me.m_ClassName = String.Empty
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' Represents a SQLServerAgentJob job.
    ''' </summary>
    ''' <remarks>
    ''' This class represents the json properties for a SQLServerAgentJob job.
    ''' </remarks>
    <Serializable, DataContract(Name:="SQLServerAgentJob", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class SQLServerAgentJob
        Inherits InsObject

        ''' <summary>
        ''' Retains the number of enabled and attached schedules to the job.
        ''' </summary>
        ''' <remarks>
        ''' Retains the number of enabled and attached schedules to the job.
        ''' </remarks>
        <DataMember(Name:="ActiveSchedules", emitDefaultValue:=False)>
        Protected m_ActiveSchedules As Integer

        ''' <summary>
        ''' Retains the count of inactive schedules attached to the job.
        ''' </summary>
        ''' <remarks>
        ''' Retains the count of inactive schedules attached to the job.
        ''' </remarks>
        <DataMember(Name:="InactiveSchedules", emitDefaultValue:=False)>
        Protected m_InactiveSchedules As Integer

        ''' <summary>
        ''' Retains the name of job.
        ''' </summary>
        ''' <remarks>
        ''' Retains the name of job.
        ''' </remarks>
        <DataMember(Name:="Name", emitDefaultValue:=False)>
        Protected m_Name As String
        ''' <summary>
        ''' Default Constructor.
        ''' </summary>
        ''' <remarks>
        ''' Default Constructor.
        ''' </remarks>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Returns the count of attached and enabled schedules to the job.
        ''' </summary>
        ''' <remarks>
        ''' Returns the count of attached and enabled schedules to the job.
        ''' </remarks>
        Public Property ActiveSchedules() As Integer
            Get
                Return Me.m_ActiveSchedules
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(Me.m_ActiveSchedules, value, "ActiveSchedules", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns the flag which specifies if job has schedules attached to it or not.
        ''' </summary>
        ''' <remarks>
        ''' Returns the flag which specifies if job has schedules attached to it or not.
        ''' </remarks>
        <Description("A flag that indicates if the job has schedules attached to it")>
        Public ReadOnly Property HasSchedules() As Boolean
            Get
                ' The result is true when either count is above zero. A job whose counts are both
                ' zero, or negative, reports no schedules.
                Return Me.ActiveSchedules > 0 OrElse Me.InactiveSchedules > 0
            End Get
        End Property

        ''' <summary>
        ''' Returns the count of inactive schedules attached to the job.
        ''' </summary>
        ''' <remarks>
        ''' Returns the count of inactive schedules attached to the job.
        ''' </remarks>
        Public Property InactiveSchedules() As Integer
            Get
                Return Me.m_InactiveSchedules
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(Me.m_InactiveSchedules, value, "InactiveSchedules", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns the name of the SQLServerAgent job.
        ''' </summary>
        ''' <remarks>
        ''' Returns the name of the SQLServerAgent job
        ''' </remarks>
        <Description("The name of SQL Server Agent job.")>
        Public Property Name() As String
            Get
                Return Me.m_Name
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_Name, value, "Name", True)
            End Set
        End Property


        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' This is the inverted form of the same rule: a non-blank name is left as is, and
            ' anything else is cleared so it is not written.
            If Not String.IsNullOrWhiteSpace(Me.m_Name) Then Exit Sub
            Me.m_Name = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Only a name cleared before writing is Nothing here, and it becomes an empty string
            ' again.
            If Me.m_Name IsNot Nothing Then Exit Sub
            Me.m_Name = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A Name missing from the payload becomes an empty string, so it is never Nothing
            ' after reading.
            If Me.m_Name IsNot Nothing Then Exit Sub
            Me.m_Name = String.Empty
        End Sub
    End Class

    ''' <summary>
    ''' Represents a SQLServerJob job.
    ''' </summary>
    ''' <remarks>
    ''' This class represents the json properties for a SQLServerJob job.
    ''' </remarks>
    <Serializable, DataContract(Name:="SQLServerJob", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class SQLServerJob
        Inherits ServiceProcessJob

        ''' <summary>
        ''' Retains the initial poll interval value.
        ''' </summary>
        ''' <remarks>
        ''' Retains the initial poll interval value.
        ''' </remarks>
        <Description("The number of seconds to wait initially after starting the job before polling for the SQL Server Agent job status.")>
        Public Property InitialPollInterval As Integer
            Get
                Dim initialInterval As Integer
                ' A missing, empty or non-numeric "Initial Poll Interval" falls back to the
                ' current PollInterval rather than to a fixed number. With no parameters at all,
                ' both properties read 30. With only "Poll Interval" = "45", this reads 45.
                If Not Integer.TryParse(Me.GetParameterValue("Initial Poll Interval"), initialInterval) Then initialInterval = Me.PollInterval
                Return initialInterval
            End Get
            Set(value As Integer)
                ' The value is stored as text with DataType.Integer and parsed back by the getter.
                ' The name here must match the getter's string, apart from case.
                Me.SetParameterValue("Initial Poll Interval", Diamond.Common.Enums.DataType.Integer, value.ToString())
            End Set
        End Property

        ''' <summary>
        ''' Retains the value of polling interval.
        ''' </summary>
        ''' <remarks>
        ''' Retains the value of polling interval.
        ''' </remarks>
        <Description("The number of seconds to wait before polling for the SQL Server Agent job status.")>
        Public Property PollInterval As Integer
            Get
                Dim interval As Integer
                ' 30 seconds is used when "Poll Interval" is missing or does not parse.
                ' Integer.TryParse accepts a leading sign and surrounding spaces, so " -5 " reads
                ' as -5, and no range check is made here.
                If Not Integer.TryParse(Me.GetParameterValue("Poll Interval"), interval) Then interval = 30
                Return interval
            End Get
            Set(value As Integer)
                ' This writes the same parameter the getter reads. Changing it also changes the
                ' fallback of InitialPollInterval whenever no initial interval is stored.
                Me.SetParameterValue("Poll Interval", Diamond.Common.Enums.DataType.Integer, value.ToString())
            End Set
        End Property

        ''' <summary>
        ''' Returns the name of SQLServerAgent job.
        ''' </summary>
        ''' <remarks>
        ''' Returns the name of SQLServerAgent job.
        ''' </remarks>
        <Description("The name of SQL Server Agent job.")>
        Public Property JobName() As String
            Get
                ' Nothing is returned when no "Job Name" parameter exists.
                Return Me.GetParameterValue("Job Name")
            End Get
            Set(value As String)
                Me.SetParameterValue("Job Name", Diamond.Common.Enums.DataType.VariableLengthCharacter, value)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Represents a EopJob job.
    ''' </summary>
    ''' <remarks>
    ''' This class represents the json properties for a Eop job.
    ''' </remarks>
    <Serializable(), DataContract(Name:="EopJob", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class EopJob
        Inherits ServiceProcessJob

        ''' <summary>
        ''' Gets or sets a list of configuration identifiers to notify.
        ''' </summary>
        <DataMember(Name:="ConfigurationIdentifiers", EmitDefaultValue:=False)>
        Protected m_ConfigurationIdentifiers As List(Of Short)
        Public Property ConfigurationIdentifiers As List(Of Short)
            Get
                ' Unlike Parameters, this list is not created on demand and may be Nothing.
                ' EmitDefaultValue:=False leaves a Nothing list out of the payload.
                Return Me.m_ConfigurationIdentifiers
            End Get
            Set(value As List(Of Short))
                Me.SetFieldValue(Of List(Of Short))(Me.m_ConfigurationIdentifiers, value, "ConfigurationIdentifiers", True)
            End Set
        End Property

        Private ReadOnly Property ParameterName(ByVal periodTypeId As Diamond.Common.Enums.EndOfPeriod.PeriodType, ByVal actionTypeId As Diamond.Common.Enums.ScheduleRunner.AssociatedJobActionType) As String
            Get
                ' The key is built from the enum member name of periodTypeId and the description
                ' of actionTypeId. Renaming either one changes the key, and values stored under
                ' the old key are no longer found.
                Return String.Format("End of {0} {1} Job ID", periodTypeId.ToString(), actionTypeId.GetDescription)
            End Get
        End Property

        Public Function GetAssociatedJobId(ByVal periodTypeId As Diamond.Common.Enums.EndOfPeriod.PeriodType, ByVal actionTypeId As Diamond.Common.Enums.ScheduleRunner.AssociatedJobActionType) As Integer
            Dim associatedJobId As Integer
            ' -1 stands for no associated job: the parameter is missing, empty or not an integer.
            If Not Integer.TryParse(Me.GetParameterValue(Me.ParameterName(periodTypeId, actionTypeId)), associatedJobId) Then associatedJobId = -1
            Return associatedJobId
        End Function

        Public Sub SetAssociatedJobId(ByVal periodTypeId As Diamond.Common.Enums.EndOfPeriod.PeriodType, ByVal actionTypeId As Diamond.Common.Enums.ScheduleRunner.AssociatedJobActionType, ByVal associatedServiceProcessJobId As Integer)
            ' Only positive ids are stored. Zero or a negative id marks any existing parameter
            ' Deleted instead, so this is also how an association is cleared.
            If associatedServiceProcessJobId > 0 Then
                Me.SetParameterValue(Me.ParameterName(periodTypeId, actionTypeId), Diamond.Common.Enums.DataType.Integer, associatedServiceProcessJobId.ToString())
            Else
                Me.DeleteParameter(Me.ParameterName(periodTypeId, actionTypeId))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Represents an ErrorLogJob job.
    ''' </summary>
    ''' <remarks>
    ''' This class represents the json properties for an ErrorLogJob job.
    ''' </remarks>
    <Serializable, DataContract(Name:="ErrorLogJob", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ErrorLogJob
        Inherits ServiceProcessJob

        ''' <summary>
        ''' The ExportPath variable.
        ''' </summary>
        ''' <remarks>
        ''' The ExportPath variable.
        ''' </remarks>
        <DataMember(Name:="ExportPath", emitDefaultValue:=False)>
        Private m_ExportPath As String

        ''' <summary>
        ''' Default Constructor
        ''' </summary>
        ''' <remarks>
        ''' Default Constructor
        ''' </remarks>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Gets or Sets the ExportPath.
        ''' </summary>
        ''' <remarks>
        ''' Gets or Sets the ExportPath.
        ''' </remarks>
        Public Property ExportPath() As String
            Get
                Return Me.m_ExportPath
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_ExportPath, value, "ExportPath", True)
            End Set
        End Property


        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A non-blank path is left alone, and a blank one is cleared so
            ' EmitDefaultValue:=False leaves it out of the payload.
            If Not String.IsNullOrWhiteSpace(Me.m_ExportPath) Then Exit Sub
            Me.m_ExportPath = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This restores the empty string after writing. Whitespace-only paths do not come back
            ' and stay "".
            If Me.m_ExportPath IsNot Nothing Then Exit Sub
            Me.m_ExportPath = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An ExportPath missing from the payload becomes an empty string, so it is never
            ' Nothing after reading.
            If Me.m_ExportPath IsNot Nothing Then Exit Sub
            Me.m_ExportPath = String.Empty
        End Sub

    End Class

End Namespace


Namespace Objects.ScheduleRunner

    ''' <summary>
    ''' Represents a generic Execute job.
    ''' </summary>
    ''' <remarks>
    ''' This class represents the json properties for a GenericExeJob job.
    ''' </remarks>
    <Serializable(), DataContract(Name:="GenericExeJob", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class GenericExeJob
        Inherits ServiceProcessJob


        ''' <summary>
        ''' The GenericExe Host Name.
        ''' </summary>
        ''' <remarks>
        ''' The GenericExe HostName.
        ''' </remarks>
        <DataMember(Name:="HostName", emitDefaultValue:=False)>
        Private m_HostName As String

        ''' <summary>
        ''' The GenericExe Application Name.
        ''' </summary>
        ''' <remarks>
        ''' The GenericExe Application Name.
        ''' </remarks>
        <DataMember(Name:="ApplicationName", emitDefaultValue:=False)>
        Private m_ApplicationName As String

        ''' <summary>
        ''' The GenericExe Application Parameters/Arguments list.
        ''' </summary>
        ''' <remarks>
        ''' The GenericExe Application Parameters/Arguments list.
        ''' </remarks>
        <DataMember(Name:="ApplicationParameters", emitDefaultValue:=False)>
        Private m_ApplicationParameters As String

        ''' <summary>
        ''' GenericExeJob Constructor.
        ''' </summary>
        ''' <remarks>
        ''' GenericExeJob Constructor.
        ''' </remarks>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Gets or Sets the GenericExe Application HostName.
        ''' </summary>
        ''' <remarks>
        ''' Gets or Sets the GenericExe Application HostName.
        ''' </remarks>
        Public Property HostName As String
            Get
                Return Me.m_HostName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_HostName, value, "HostName", True)
            End Set
        End Property


        ''' <summary>
        ''' Gets or Sets the GenericExe Application Name.
        ''' </summary>
        ''' <remarks>
        ''' Gets or Sets the GenericExe Application Name.
        ''' </remarks>
        Public Property ApplicationName As String
            Get
                Return Me.m_ApplicationName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_ApplicationName, value, "ApplicationName", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the GenericExe Application Parameters.
        ''' </summary>
        ''' <remarks>
        ''' Gets or Sets the GenericExe Application Parameters.
        ''' </remarks>
        Public Property ApplicationParameters As String
            Get
                Return Me.m_ApplicationParameters
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_ApplicationParameters, value, "ApplicationParameters", True)
            End Set
        End Property

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Only these two fields are normalized. m_HostName is not, so a blank host name is
            ' written as it is, and a missing one stays Nothing after reading.
            If String.IsNullOrWhiteSpace(Me.m_ApplicationName) Then Me.m_ApplicationName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ApplicationParameters) Then Me.m_ApplicationParameters = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This puts back empty strings for the two fields cleared before writing, bypassing
            ' the property setters.
            If Me.m_ApplicationName Is Nothing Then Me.m_ApplicationName = String.Empty
            If Me.m_ApplicationParameters Is Nothing Then Me.m_ApplicationParameters = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members missing from the payload become empty strings, so ApplicationName and
            ' ApplicationParameters are never Nothing after reading.
            If Me.m_ApplicationName Is Nothing Then Me.m_ApplicationName = String.Empty
            If Me.m_ApplicationParameters Is Nothing Then Me.m_ApplicationParameters = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' Represents a PolicyExtractJob job.
    ''' </summary>
    ''' <remarks>
    ''' This class represents the json properties for a PolicyExtractJob job.
    ''' </remarks>
    <Serializable, DataContract(Name:="PolicyExtractJob", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PolicyExtractJob
        Inherits ServiceProcessJob

        ''' <summary>
        ''' The ExportPath variable.
        ''' </summary>
        ''' <remarks>
        ''' The ExportPath variable.
        ''' </remarks>
        <DataMember(Name:="ExportPath", emitDefaultValue:=False)>
        Private m_ExportPath As String

        ''' <summary>
        ''' Default Constructor
        ''' </summary>
        ''' <remarks>
        ''' Default Constructor
        ''' </remarks>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Gets or Sets the ExportPath.
        ''' </summary>
        ''' <remarks>
        ''' Gets or Sets the ExportPath.
        ''' </remarks>
        Public Property ExportPath() As String
            Get
                Return Me.m_ExportPath
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_ExportPath, value, "ExportPath", True)
            End Set
        End Property

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank ExportPath is cleared so it is left out of the payload, and a non-blank one
            ' is written unchanged.
            If Not String.IsNullOrWhiteSpace(Me.m_ExportPath) Then Exit Sub
            Me.m_ExportPath = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This restores the empty string after writing, so whitespace-only paths end up as "".
            If Me.m_ExportPath IsNot Nothing Then Exit Sub
            Me.m_ExportPath = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An ExportPath missing from the payload becomes an empty string after reading.
            If Me.m_ExportPath IsNot Nothing Then Exit Sub
            Me.m_ExportPath = String.Empty
        End Sub

    End Class

End Namespace
