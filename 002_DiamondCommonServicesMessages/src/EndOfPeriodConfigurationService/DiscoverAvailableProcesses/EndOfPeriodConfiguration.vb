' Defines the wire messages for three end-of-period configuration operations: listing the
' available processes for a period type, deleting a configuration by id, and loading the
' configuration processes that are running at a given system date. For each operation, the caller
' fills a RequestData and wraps it in a Request message contract through RequestBase(Of
' RequestData). The reply comes back as a ResponseData inside a Response through ResponseBase(Of
' ResponseData). Every data member is marked EmitDefaultValue:=False, so default values never
' appear on the wire. DataItem's serialization callbacks keep its two name strings consistent with
' that rule.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Enums.EndOfPeriod
Imports Diamond.Common.Services.Interfaces

Namespace EndOfPeriodConfigurationService.DiscoverAvailableProcesses

    ''' <summary>
    ''' For finding all available processes.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Because default values are not emitted, the enum member whose underlying value is zero
        ''' never travels. The receiver reads that member back as the same zero value, so a missing
        ''' element and an explicit zero look the same.
        ''' </summary>
        <DataMember(Name:="PeriodTypeId", EmitDefaultValue:=False)>
        Private m_PeriodTypeId As Common.Enums.EndOfPeriod.PeriodType
        ''' <summary>
        ''' Period type
        ''' </summary>
        ''' <remarks></remarks>
        Public Property PeriodTypeId() As Common.Enums.EndOfPeriod.PeriodType
            Get
                Return Me.m_PeriodTypeId
            End Get
            Set(ByVal value As Common.Enums.EndOfPeriod.PeriodType)
                Me.m_PeriodTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' All available processes grouped into their period types
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract, KnownType(GetType(Objects.EndOfPeriod.ConfigurationProcess))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' When Processes is Nothing, the element is left out. The deserializer does not run field
        ''' initializers, so the receiver's field is also Nothing, not an empty collection. The
        ''' class-level KnownType lets ConfigurationProcess instances inside the collection be
        ''' resolved during deserialization.
        ''' </summary>
        <DataMember(Name:="Processes", EmitDefaultValue:=False)>
        Private m_Processes As InsCollection(Of Objects.EndOfPeriod.ConfigurationProcess)
        Public Property Processes() As InsCollection(Of Objects.EndOfPeriod.ConfigurationProcess)
            Get
                Return Me.m_Processes
            End Get
            Set
                Me.m_Processes = Value
            End Set
        End Property

        ''' <summary>
        ''' None of the three callbacks does anything. Unlike DataItem's callbacks, nothing is
        ''' normalized here, so a Nothing collection stays Nothing on both ends.
        ''' </summary>
        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    ''' <summary>
    ''' Message contract for DiscoverAvailableProcesses request
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="EndOfPeriodConfigurationService.DiscoverAvailableProcesses.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Message contract for DiscoverAvailableProcesses response
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="EndOfPeriodConfigurationService.DiscoverAvailableProcesses.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace EndOfPeriodConfigurationService.Delete

    ''' <summary>
    ''' For deleting an end of period configuration
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Held as Int16, so ids range from -32768 to 32767. LoadRunning's DataItem carries ids as
        ''' Integer, so converting an id of 40000 with CShort would throw an OverflowException. An
        ''' id of 0 is not emitted and arrives as 0 anyway.
        ''' </summary>
        <DataMember(Name:="ConfigurationId", EmitDefaultValue:=False)>
        Private m_ConfigurationId As Int16
        ''' <summary>
        ''' Configuration id to delete
        ''' </summary>
        ''' <remarks></remarks>
        Public Property ConfigurationId() As Int16
            Get
                Return Me.m_ConfigurationId
            End Get
            Set(ByVal value As Int16)
                Me.m_ConfigurationId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The result
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' False is the Boolean default, so it is never written. A reply that omits Result and one
        ''' that sets it to False both read as False.
        ''' </summary>
        <DataMember(Name:="Result", EmitDefaultValue:=False)>
        Private m_Result As Boolean
        Public Property Result() As Boolean
            Get
                Return Me.m_Result
            End Get
            Set(ByVal value As Boolean)
                Me.m_Result = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Message contract for Delete request
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="EndOfPeriodConfigurationService.Delete.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Message contract for Delete response
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="EndOfPeriodConfigurationService.Delete.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace EndOfPeriodConfigurationService.LoadRunning

    ''' <summary>
    ''' For finding saved end of period configurations whose setup start date is on or before SystemDate
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The wire name comes from the attribute, so renaming m_Date does not change the contract.
        ''' A Date left unset equals Date.MinValue (0001-01-01 00:00). It is omitted, and the
        ''' receiver sees MinValue again.
        ''' </summary>
        <DataMember(Name:="SystemDate", EmitDefaultValue:=False)>
        Private m_Date As Date
        ''' <summary>
        ''' System date.
        ''' </summary>
        ''' <remarks></remarks>
        Public Property SystemDate() As Date
            Get
                Return Me.m_Date
            End Get
            Set(ByVal value As Date)
                Me.m_Date = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' End of period configuration data
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract>
    Public Class DataItem
        Inherits InsObject

        ''' <summary>
        ''' The id
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ConfigurationId", EmitDefaultValue:=False)>
        <Attributes.DataFieldAttribute("eopconfiguration_id")>
        Private m_ConfigurationId As Integer
        ''' <summary>
        ''' An id of 0 is omitted on the wire and read back as 0.
        ''' </summary>
        Public Property ConfigurationId() As Integer
            Get
                Return Me.m_ConfigurationId
            End Get
            Set(ByVal value As Integer)
                Me.m_ConfigurationId = value
            End Set
        End Property

        ''' <summary>
        ''' The number of the process in configuration
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ConfigurationProcessNumber", EmitDefaultValue:=False)>
        <Attributes.DataFieldAttribute("eopconfigurationprocesslist_num")>
        Private m_ConfigurationProcessNumber As Integer
        ''' <summary>
        ''' As with the id, a process number of 0 does not travel and is restored as 0.
        ''' </summary>
        Public Property ConfigurationProcessNumber() As Integer
            Get
                Return Me.m_ConfigurationProcessNumber
            End Get
            Set(ByVal value As Integer)
                Me.m_ConfigurationProcessNumber = value
            End Set
        End Property

        ''' <summary>
        ''' Name of the configuration
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ConfigurationName", EmitDefaultValue:=False)>
        <Attributes.DataFieldAttribute("configuration_name")>
        Private m_ConfigurationName As String
        ''' <summary>
        ''' The get accessor can return Nothing only before the object has gone through a
        ''' serialization callback. After any of the three callbacks runs, this field holds either
        ''' text or String.Empty.
        ''' </summary>
        Public Property ConfigurationName() As String
            Get
                Return Me.m_ConfigurationName
            End Get
            Set
                Me.m_ConfigurationName = Value
            End Set
        End Property

        ''' <summary>
        ''' Process name
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ProcessName", EmitDefaultValue:=False)>
        <Attributes.DataFieldAttribute("process_name")>
        Private m_ProcessName As String
        ''' <summary>
        ''' Follows the same null and empty rules as ConfigurationName, enforced by the same three
        ''' callbacks.
        ''' </summary>
        Public Property ProcessName() As String
            Get
                Return Me.m_ProcessName
            End Get
            Set
                Me.m_ProcessName = Value
            End Set
        End Property

        ''' <summary>
        ''' AdHoc flag indicates if the configuration to run only once at start date
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="AdHoc", EmitDefaultValue:=False)>
        <Attributes.DataFieldAttribute("ad_hoc")>
        Private m_AdHoc As Boolean
        ''' <summary>
        ''' False is never written, so a missing AdHoc element is read as False.
        ''' </summary>
        Public Property AdHoc() As Boolean
            Get
                Return Me.m_AdHoc
            End Get
            Set(ByVal value As Boolean)
                Me.m_AdHoc = value
            End Set
        End Property

        ''' <summary>
        ''' Start date
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
        <Attributes.DataFieldAttribute("start_date")>
        Private m_StartDate As Date
        ''' <summary>
        ''' An unset StartDate equals Date.MinValue. It is omitted, and the receiver reads it back
        ''' as MinValue.
        ''' </summary>
        Public Property StartDate() As Date
            Get
                Return Me.m_StartDate
            End Get
            Set(ByVal value As Date)
                Me.m_StartDate = value
            End Set
        End Property

        ''' <summary>
        ''' Runs on the sender just before writing. Empty or whitespace-only names are set to
        ''' Nothing so that EmitDefaultValue:=False drops them. For example, a ProcessName of "  "
        ''' becomes Nothing, and no ProcessName element is written.
        ''' </summary>
        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_ConfigurationName) Then Me.m_ConfigurationName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ProcessName) Then Me.m_ProcessName = Nothing
        End Sub

        ''' <summary>
        ''' Runs on the sender after writing, to undo the change made just before serialization.
        ''' This keeps the live object from being left holding Nothing. The original whitespace is
        ''' not restored: "  " goes to Nothing and then to "".
        ''' </summary>
        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_ConfigurationName Is Nothing Then Me.m_ConfigurationName = String.Empty
            If Me.m_ProcessName Is Nothing Then Me.m_ProcessName = String.Empty
        End Sub

        ''' <summary>
        ''' On the receiving side, a name that was omitted leaves its field Nothing, because no
        ''' constructor or initializer runs. Setting it to String.Empty means readers of either
        ''' property never get Nothing after a round trip.
        ''' </summary>
        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_ConfigurationName Is Nothing Then Me.m_ConfigurationName = String.Empty
            If Me.m_ProcessName Is Nothing Then Me.m_ProcessName = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' The running configuration processes
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' List of running configuration processes.
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ConfigurationProcesses", EmitDefaultValue:=False)>
        Private m_ConfigurationProcesses As InsCollection(Of DataItem)
        ''' <summary>
        ''' When the list is Nothing it is omitted and arrives as Nothing, not as an empty
        ''' collection. Callers must test for Nothing before iterating.
        ''' </summary>
        Public Property ConfigurationProcesses() As InsCollection(Of DataItem)
            Get
                Return Me.m_ConfigurationProcesses
            End Get
            Set
                ' Assigning Nothing here is allowed, and it produces the omitted element described
                ' above.
                Me.m_ConfigurationProcesses = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Message contract for Load Running request
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="EndOfPeriodConfigurationService.LoadRunning.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Message contract for Load Running response
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="EndOfPeriodConfigurationService.LoadRunning.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
