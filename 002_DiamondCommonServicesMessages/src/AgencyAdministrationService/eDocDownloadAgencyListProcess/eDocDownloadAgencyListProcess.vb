' Defines the data contracts for an eDoc agency list download: the request carries a process date
' and the agencies to include, and the response returns a process log id and a success flag. All
' members are serialized from private fields and are left out of the message when at their
' default.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.IdentityModel.Tokens.Jwt

Namespace AgencyAdministrationService.eDocDownloadAgencyListProcess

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
        ''' A ProcessDate left at DateTime.MinValue is not sent, and the receiver also sees
        ''' DateTime.MinValue.
        ''' </summary>
        <DataMember(Name:="ProcessDate", EmitDefaultValue:=False)>
        Private m_ProcessDate As DateTime

        ''' <summary>
        ''' The Agency type is registered with KnownType on the class. A Nothing collection is
        ''' omitted, but an empty collection is sent.
        ''' </summary>
        <DataMember(Name:="Agencies", EmitDefaultValue:=False)>
        Private m_Agencies As InsCollection(Of Agency)

        ''' <summary>
        ''' Process date
        ''' </summary>
        Public Property ProcessDate As DateTime
            Get
                Return m_ProcessDate
            End Get
            Set(value As DateTime)
                m_ProcessDate = value
            End Set
        End Property

        ''' <summary>
        ''' Agencies to process
        ''' </summary>
        ''' <returns></returns>
        Public ReadOnly Property Agencies As InsCollection(Of Agency)
            Get
                ' The serializer does not run constructors, so an omitted Agencies member leaves
                ' this field Nothing after a read. The getter creates the collection on first
                ' access, so callers can always add agencies to it.
                If m_Agencies Is Nothing Then m_Agencies = New InsCollection(Of Agency)
                Return m_Agencies
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Serializer callbacks with empty bodies, so reading and writing use the fields exactly as
        ''' they are.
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
        ''' Zero and False are both omitted, so a failed run with no log id sends neither member.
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
    <MessageContract(WrapperName:="eDocDownloadAgencyListProcess.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class


#End Region

#Region " Response "

    ''' <summary>
    ''' Response class defined to request specific data object(s)
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="eDocDownloadAgencyListProcess.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region


End Namespace
