Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.GatherAPLUSPropertyRecords

    ''' <summary>
    ''' Gathers records for one company within a date range. The dates travel as strings, not Date
    ''' values.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The String.Empty initializer applies only to objects built in code. The serializer skips
        ''' it when reading a message, which is why OnDeserializedMethod fills the gap.
        ''' </summary>
        <DataMember(Name:="BeginningDate", EmitDefaultValue:=False)>
        Private m_BeginningDate As String = String.Empty
        Public Property BeginningDate As String
            Get
                Return m_BeginningDate
            End Get
            Set(value As String)
                m_BeginningDate = value
            End Set
        End Property

        <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        Private m_EndDate As String = String.Empty
        Public Property EndDate As String
            Get
                Return m_EndDate
            End Get
            Set(value As String)
                m_EndDate = value
            End Set
        End Property

        ''' <summary>
        ''' A CompanyId of 0 and a CreateFile of False are not sent. They read back as 0 and False.
        ''' </summary>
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

        <DataMember(Name:="CreateFile", EmitDefaultValue:=False)>
        Private m_CreateFile As Boolean
        Public Property CreateFile As Boolean
            Get
                Return m_CreateFile
            End Get
            Set(value As Boolean)
                m_CreateFile = value
            End Set
        End Property

        ''' <summary>
        ''' IsNullOrWhiteSpace treats whitespace-only text as blank, so "  " is dropped from the
        ''' message just like "".
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            'Replace empty strings with nothing so that XML output will not include the nodes in question if they are blank (size).
            If String.IsNullOrWhiteSpace(m_BeginningDate) Then
                m_BeginningDate = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_EndDate) Then
                m_EndDate = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Blank fields come back as String.Empty, not their earlier text: "  " reads as "" after
        ''' serialization. If writing throws between the two callbacks, the fields stay Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            'This method is only for debug outputs,  do not remove
            'Outside of debug mode, this code also replaces string values that were set to Nothing (in the OnSerializing event) with their intial value
            'Reason: if the property value was set to Nothing, the property contains a null string (vs being "")
            'To avoid null reference exceptions, replace null references with the inital value of the datamember (which in this case is set to string.empty)
            'Do not skip this event even if no string values were modified in the OnSerializing function
            If m_BeginningDate Is Nothing Then
                m_BeginningDate = String.Empty
            End If
            If m_EndDate Is Nothing Then
                m_EndDate = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A date missing from the message leaves its field Nothing, since initializers are skipped
        ''' when reading. This puts String.Empty back.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            'This method only checks for null strings when deserializing. It is unlikely, but possible that a services' response could contain the data in question with nothing set.
            'This block exists to guarantee that the client receiving the data will not receive a null string (as discussed in the comments above) during deserialization
            If m_BeginningDate Is Nothing Then
                m_BeginningDate = String.Empty
            End If
            If m_EndDate Is Nothing Then
                m_EndDate = String.Empty
            End If
        End Sub

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Omitted when Nothing, so the receiver gets Nothing when no file was produced.
        ''' </summary>
        <DataMember(Name:="File", EmitDefaultValue:=False)>
        Private m_File As APlusReportFile
        Public Property File As APlusReportFile
            Get
                Return m_File
            End Get
            Set(value As APlusReportFile)
                m_File = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper name is the element name on the wire. Both sides must use the same string.
    ''' </summary>
    <MessageContract(WrapperName:="GatherAPLUSPropertyRecords.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    '<summary>Response message for the above request</summary>
    <MessageContract(WrapperName:="GatherAPLUSPropertyRecords.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
