Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.GatherNCCIRecords

    ''' <summary>
    ''' Requests workers' compensation reporting records for one company. The selection is by date
    ''' range, year and quarter, submission file type and carrier code.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer
        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                m_CompanyId = value
            End Set
        End Property

        ''' <summary>
        ''' False is not sent and reads back as False. The same holds for LogErrorValidations.
        ''' </summary>
        <DataMember(Name:="IsTransactional", EmitDefaultValue:=False)>
        Private m_IsTransactional As Boolean
        Public Property IsTransactional As Boolean
            Get
                Return m_IsTransactional
            End Get
            Set(value As Boolean)
                m_IsTransactional = value
            End Set
        End Property

        ''' <summary>
        ''' 1/1/1800 is not Date's default value, so EmitDefaultValue:=False does not drop it. The
        ''' date is always sent unless it is set to Date.MinValue.
        ''' </summary>
        <DataMember(Name:="BeginningDate", EmitDefaultValue:=False)>
        Private m_BeginningDate As Date = #1/1/1800#
        Public Property BeginningDate As Date
            Get
                Return m_BeginningDate
            End Get
            Set(value As Date)
                m_BeginningDate = value
            End Set
        End Property

        <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        Private m_EndDate As Date = #1/1/1800#
        Public Property EndDate As Date
            Get
                Return m_EndDate
            End Get
            Set(value As Date)
                m_EndDate = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted when 0, as is Quarter. So 0 means unset on both sides.
        ''' </summary>
        <DataMember(Name:="Year", EmitDefaultValue:=False)>
        Private m_Year As Integer
        Public Property Year As Integer
            Get
                Return m_Year
            End Get
            Set(value As Integer)
                m_Year = value
            End Set
        End Property

        <DataMember(Name:="Quarter", EmitDefaultValue:=False)>
        Private m_Quarter As Integer
        Public Property Quarter As Integer
            Get
                Return m_Quarter
            End Get
            Set(value As Integer)
                m_Quarter = value
            End Set
        End Property

        ''' <summary>
        ''' Dropped from the message when it holds the enum's zero value, and read back as that
        ''' value.
        ''' </summary>
        <DataMember(Name:="SubmissionFileCode", EmitDefaultValue:=False)>
        Private m_SubmissionFileCode As SubmissionFileType
        Public Property SubmissionFileCode As SubmissionFileType
            Get
                Return m_SubmissionFileCode
            End Get
            Set(value As SubmissionFileType)
                m_SubmissionFileCode = value
            End Set
        End Property

        ''' <summary>
        ''' The String.Empty initializer is skipped when reading a message. OnDeserializedMethod
        ''' covers a missing carrier code.
        ''' </summary>
        <DataMember(Name:="CarrierCode", EmitDefaultValue:=False)>
        Private m_CarrierCode As String = String.Empty
        Public Property CarrierCode As String
            Get
                Return m_CarrierCode
            End Get
            Set(value As String)
                m_CarrierCode = value
            End Set
        End Property

        <DataMember(Name:="LogErrorValidations", EmitDefaultValue:=False)>
        Private m_LogErrorValidations As Boolean
        Public Property LogErrorValidations As Boolean
            Get
                Return m_LogErrorValidations
            End Get
            Set(value As Boolean)
                m_LogErrorValidations = value
            End Set
        End Property

        ''' <summary>
        ''' Whitespace-only codes count as blank, so "  " is left out just like "".
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            'Replace empty strings with nothing so that XML output will not include the nodes in question if they are blank (size).
            If String.IsNullOrWhiteSpace(m_CarrierCode) Then
                m_CarrierCode = Nothing
            End If
        End Sub

        ''' <summary>
        ''' A blank code comes back as String.Empty, not its earlier text: "  " reads as "" after
        ''' serialization.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            'This method is only for debug outputs,  do not remove
            'Outside of debug mode, this code also replaces string values that were set to Nothing (in the OnSerializing event) with their intial value
            'Reason: if the property value was set to Nothing, the property contains a null string (vs being "")
            'To avoid null reference exceptions, replace null references with the inital value of the datamember (which in this case is set to string.empty)
            'Do not skip this event even if no string values were modified in the OnSerializing function
            If m_CarrierCode Is Nothing Then
                m_CarrierCode = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A carrier code missing from the message leaves the field Nothing. This puts String.Empty
        ''' back.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            'This method only checks for null strings when deserializing. It is unlikely, but possible that a services' response could contain the data in question with nothing set.
            'This block exists to guarantee that the client receiving the data will not receive a null string (as discussed in the comments above) during deserialization
            If m_CarrierCode Is Nothing Then
                m_CarrierCode = String.Empty
            End If
        End Sub

    End Class

    ''' <summary>
    ''' Registers the file type so collection items can be resolved when the response is read.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(WorkersCompReportingFile))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The New collection exists only for objects built in code. An empty collection is still
        ''' sent and read back empty. One set to Nothing is omitted and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="WorkersCompReportingFiles", EmitDefaultValue:=False)>
        Private m_WorkersCompReportingFiles As New InsCollection(Of WorkersCompReportingFile)
        Public Property WorkersCompReportingFiles As InsCollection(Of WorkersCompReportingFile)
            Get
                Return m_WorkersCompReportingFiles
            End Get
            Set(value As InsCollection(Of WorkersCompReportingFile))
                m_WorkersCompReportingFiles = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper name is the element name on the wire. Both sides must use the same string.
    ''' </summary>
    <MessageContract(WrapperName:="GatherNCCIRecords.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    '<summary>Response message for the above request</summary>
    <MessageContract(WrapperName:="GatherNCCIRecords.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
