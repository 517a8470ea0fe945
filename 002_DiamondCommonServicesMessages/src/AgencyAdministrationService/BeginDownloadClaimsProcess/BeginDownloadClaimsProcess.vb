' Defines the request and response for a claims download process. The request carries a date
' range, a status id, several Boolean filters and two integer lists, and the response returns an
' integer log id with a success flag. The two lists are exposed only through read-only properties
' that create them on first access, so callers fill them with Add rather than assigning new lists.
' Every member omits its default, so minimum dates, ids of 0, False flags and lists never touched
' are all absent from the message.
Imports Diamond.Common.Objects.Policy.Agency
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AgencyAdministrationService.BeginDownloadClaimsProcess
    ''' <summary>
    ''' Registers Agency as a known type for this request's serialization.
    ''' </summary>
    <DataContract(), KnownType(GetType(Agency))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Declared as DateTime while the property uses Date, which in VB is the same type. The
        ''' default DateTime.MinValue is not written, so an unset FromDate arrives as
        ''' DateTime.MinValue.
        ''' </summary>
        <DataMember(Name:="FromDate", EmitDefaultValue:=False)>
        Private m_FromDate As DateTime

        Public Property FromDate As Date
            Get
                Return m_FromDate
            End Get
            Set(ByVal value As Date)
                m_FromDate = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule as FromDate: an unset ToDate is omitted and read back as DateTime.MinValue,
        ''' and nothing here checks that it follows FromDate.
        ''' </summary>
        <DataMember(Name:="ToDate", EmitDefaultValue:=False)>
        Private m_ToDate As DateTime

        Public Property ToDate As Date
            Get
                Return m_ToDate
            End Get
            Set(ByVal value As Date)
                m_ToDate = value
            End Set
        End Property

        ''' <summary>
        ''' An integer status id, sent only when nonzero.
        ''' </summary>
        <DataMember(Name:="DownloadStatusId", EmitDefaultValue:=False)>
        Private m_DownloadStatusId As Integer

        Public Property DownloadStatusId As Integer
            Get
                Return m_DownloadStatusId
            End Get
            Set(ByVal value As Integer)
                m_DownloadStatusId = value
            End Set
        End Property

        <DataMember(Name:="InForceOnly", EmitDefaultValue:=False)>
        Private m_InForceOnly As Boolean

        Public Property InForceOnly As Boolean
            Get
                Return m_InForceOnly
            End Get
            Set(ByVal value As Boolean)
                m_InForceOnly = value
            End Set
        End Property

        <DataMember(Name:="InitDownload", EmitDefaultValue:=False)>
        Private m_InitDownload As Boolean

        Public Property InitDownload As Boolean
            Get
                Return m_InitDownload
            End Get
            Set(ByVal value As Boolean)
                m_InitDownload = value
            End Set
        End Property


        ''' <summary>
        ''' Starts as Nothing. If no code reads ClaimsAgencies before sending, the field stays
        ''' Nothing and is omitted.
        ''' </summary>
        <DataMember(Name:="ClaimsAgencies", EmitDefaultValue:=False)>
        Private m_ClaimsAgencies As List(Of Integer)

        Public ReadOnly Property ClaimsAgencies As List(Of Integer)
            Get
                ' Creation is lazy. The first read, even one that only checks Count, allocates an
                ' empty list, and an empty list is written as an empty element rather than
                ' omitted.
                If m_ClaimsAgencies Is Nothing Then m_ClaimsAgencies = New List(Of Integer)
                Return m_ClaimsAgencies
            End Get
        End Property

        ''' <summary>
        ''' The explicit False matches the type default, which is also the value left out of the
        ''' message.
        ''' </summary>
        <DataMember(Name:="OpenClaimsOnly", EmitDefaultValue:=False)>
        Private m_OpenClaimsOnly As Boolean = False

        Public Property OpenClaimsOnly As Boolean
            Get
                Return m_OpenClaimsOnly
            End Get
            Set(ByVal value As Boolean)
                m_OpenClaimsOnly = value
            End Set
        End Property

        <DataMember(Name:="ClaimsKeys", EmitDefaultValue:=False)>
        Private m_ClaimsKeys As List(Of Integer)

        ''' <summary>
        ''' Same lazy pattern as ClaimsAgencies. After deserialization the serializer fills the
        ''' field directly when the element is present; otherwise the getter creates it empty on
        ''' first read.
        ''' </summary>
        Public ReadOnly Property ClaimsKeys As List(Of Integer)
            Get
                If m_ClaimsKeys Is Nothing Then m_ClaimsKeys = New List(Of Integer)
                Return m_ClaimsKeys
            End Get
        End Property

#Region "Serialization"

        ''' <summary>
        ''' These serializer callbacks have empty bodies and do not create the lazy lists, so those
        ''' lists depend on the property getters.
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

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' An id of 0 is omitted, so a response read with no GenericProcessLogId element reports 0.
        ''' </summary>
        <DataMember(Name:="GenericProcessLogId", EmitDefaultValue:=False)>
        Private m_GenericProcessLogId As Integer

        Public Property GenericProcessLogId() As Integer
            Get
                Return m_GenericProcessLogId
            End Get
            Set(ByVal value As Integer)
                m_GenericProcessLogId = value
            End Set
        End Property

        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean

        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="BeginDownloadClaimsProcess.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="BeginDownloadClaimsProcess.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
