' Defines the data contracts for starting an agency list download. A caller fills RequestData with
' a date range, a status filter, two flags and the agencies to include, and the Request message
' carries it. The Response message returns ResponseData with a process log id and a success flag.
' Every field is serialized from its private backing field rather than from its property. Members
' left at their type's default are dropped from the message, so the receiver cannot tell an unset
' value from a default one.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.IdentityModel.Tokens.Jwt

Namespace AgencyAdministrationService.BeginDownloadAgencyListProcess

#Region " RequestData "

    ''' <summary>
    ''' The Request Data for the process.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract(), KnownType(GetType(Agency))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties (Public)"

        ''' <summary>
        ''' With EmitDefaultValue off, a FromDate left at DateTime.MinValue is not written at all,
        ''' and the receiver's field also holds DateTime.MinValue. An open start bound and an unset
        ''' one therefore travel the same way, and ToDate below follows the same rule.
        ''' </summary>
        <DataMember(Name:="FromDate", EmitDefaultValue:=False)>
        Private m_FromDate As DateTime

        <DataMember(Name:="ToDate", EmitDefaultValue:=False)>
        Private m_ToDate As DateTime

        ''' <summary>
        ''' A DownloadStatusId of 0 is omitted from the message and reads back as 0 on the receiving
        ''' side.
        ''' </summary>
        <DataMember(Name:="DownloadStatusId", EmitDefaultValue:=False)>
        Private m_DownloadStatusId As Integer

        ''' <summary>
        ''' Both flags are sent only when True; False is omitted and reads back as False.
        ''' </summary>
        <DataMember(Name:="InForceOnly", EmitDefaultValue:=False)>
        Private m_InForceOnly As Boolean

        <DataMember(Name:="InitDownload", EmitDefaultValue:=False)>
        Private m_InitDownload As Boolean

        ''' <summary>
        ''' Only a Nothing collection is omitted; an empty collection created by the Agencies getter
        ''' is still written, as an empty list.
        ''' </summary>
        <DataMember(Name:="Agencies", EmitDefaultValue:=False)>
        Private m_Agencies As InsCollection(Of Agency)

        ''' <summary>
        ''' From date
        ''' </summary>
        Public Property FromDate As DateTime
            Get
                Return m_FromDate
            End Get
            Set(value As DateTime)
                m_FromDate = value
            End Set
        End Property

        ''' <summary>
        ''' To date
        ''' </summary>
        Public Property ToDate As DateTime
            Get
                Return m_ToDate
            End Get
            Set(value As DateTime)
                m_ToDate = value
            End Set
        End Property

        ''' <summary>
        ''' Download status id
        ''' </summary>
        Public Property DownloadStatusId As Integer
            Get
                Return m_DownloadStatusId
            End Get
            Set(value As Integer)
                m_DownloadStatusId = value
            End Set
        End Property

        ''' <summary>
        ''' In force only flag
        ''' </summary>
        Public Property InForceOnly As Boolean
            Get
                Return m_InForceOnly
            End Get
            Set(value As Boolean)
                m_InForceOnly = value
            End Set
        End Property

        ''' <summary>
        ''' Initial download flag
        ''' </summary>
        Public Property InitDownload As Boolean
            Get
                Return m_InitDownload
            End Get
            Set(value As Boolean)
                m_InitDownload = value
            End Set
        End Property

        ''' <summary>
        ''' Agencies to process
        ''' </summary>
        ''' <returns></returns>
        Public ReadOnly Property Agencies As InsCollection(Of Agency)
            Get
                ' The serializer sets fields directly without running constructors, so after
                ' deserialization this field can be Nothing when the sender omitted it. Creating
                ' the collection here means callers always get a collection to read or add to,
                ' never Nothing.
                If m_Agencies Is Nothing Then m_Agencies = New InsCollection(Of Agency)
                Return m_Agencies
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Serialization callbacks that the data contract serializer invokes before writing, after
        ''' writing and after reading this object. Their bodies are empty, so the message carries
        ''' the fields exactly as set.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

    End Class

#End Region

#Region " ResponseData "

    ''' <summary>
    ''' The ResponseData object used to return specific object request results.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Properties "

        ''' <summary>
        ''' A log id of 0 and a success flag of False are both omitted. A response that reports
        ''' failure without a log id therefore carries neither member, and the receiver reads them
        ''' as 0 and False.
        ''' </summary>
        <DataMember(Name:="GenericProcessLogId", EmitDefaultValue:=False)>
        Private m_GenericProcessLogId As Integer

        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean

        Public Property GenericProcessLogId As Integer
            Get
                Return m_GenericProcessLogId
            End Get
            Set(value As Integer)
                m_GenericProcessLogId = value
            End Set
        End Property

        ''' <summary>
        ''' Whether the process has successfully run
        ''' </summary>
        Public Property OperationSuccessful As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

#End Region

    End Class

#End Region

#Region " Request "

    ''' <summary>
    ''' Request message wrapper class for specific business object request.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="BeginDownloadAgencyListProcess.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class


#End Region

#Region " Response "

    ''' <summary>
    ''' Response class defined to request specific data object(s)
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="BeginDownloadAgencyListProcess.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region


End Namespace
