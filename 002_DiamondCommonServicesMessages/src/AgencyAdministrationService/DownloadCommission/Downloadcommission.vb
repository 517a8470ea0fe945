' Defines the data contracts for a commission download: the request carries a collection of
' CommissionDownloadXML items, and the response returns a process log id and a success flag. The
' Request and Response classes wrap these data classes as message contracts named
' DownloadCommission.Request and DownloadCommission.Response through their generic base classes.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.IdentityModel.Tokens.Jwt
Imports Diamond.Common.Objects.Processes

Namespace AgencyAdministrationService.DownloadCommission

#Region " RequestData "

    ''' <summary>
    ''' The Request Data for the process.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract(), KnownType(GetType(CommissionDownloadXML))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties (Public)"

        ''' <summary>
        ''' KnownType on the class registers CommissionDownloadXML with the serializer. A Nothing
        ''' collection is omitted from the message, while an empty one is written as an empty list.
        ''' </summary>
        <DataMember(Name:="CommissionDownloadXMLs", EmitDefaultValue:=False)>
        Private m_CommissionDownloadXMLs As InsCollection(Of CommissionDownloadXML)

        Public ReadOnly Property CommissionDownloadXMLs As InsCollection(Of CommissionDownloadXML)
            Get
                ' Deserialization skips constructors, so an omitted collection arrives as Nothing.
                ' Initialising it here lets callers add items through this read-only property
                ' without a null check.
                If m_CommissionDownloadXMLs Is Nothing Then m_CommissionDownloadXMLs = New InsCollection(Of CommissionDownloadXML)
                Return m_CommissionDownloadXMLs
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Hook called by the serializer just before writing; the empty body leaves the collection
        ''' as it is.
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
        ''' With EmitDefaultValue off, a GenericProcessLogId of 0 and an OperationSuccessful of
        ''' False are dropped from the response and read back as 0 and False.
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
    <MessageContract(WrapperName:="DownloadCommission.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class


#End Region

#Region " Response "

    ''' <summary>
    ''' Response class defined to request specific data object(s)
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="DownloadCommission.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region


End Namespace
