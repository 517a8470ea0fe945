Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.IdentityModel.Tokens.Jwt

Namespace AgencyAdministrationService.BeginDownloadPolicyListProcess

#Region " RequestData "

    ''' <summary>
    ''' The Request Data for the process.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract(), KnownType(GetType(PolicyKey))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties (Public)"

        ''' <summary>
        ''' The serializer writes this field directly, since Keys has no setter; a message without
        ''' Keys leaves it Nothing until the getter runs.
        ''' </summary>
        <DataMember(Name:="Keys", EmitDefaultValue:=False)>
        Private m_Keys As InsCollection(Of PolicyKey)

        ''' <summary>
        ''' Keys of the policies to process
        ''' </summary>
        ''' <returns></returns>
        Public ReadOnly Property Keys As InsCollection(Of PolicyKey)
            Get
                ' Lazy creation means Keys never returns Nothing; callers add to this collection
                ' instead of replacing it.
                If m_Keys Is Nothing Then m_Keys = New InsCollection(Of PolicyKey)
                Return m_Keys
            End Get
        End Property


#End Region

        ''' <summary>
        ''' These callbacks must keep a single StreamingContext parameter for the attribute to bind.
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
        ''' A zero log id is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="GenericProcessLogId", EmitDefaultValue:=False)>
        Private m_GenericProcessLogId As Integer

        ''' <summary>
        ''' False is omitted, so a missing flag reads as False.
        ''' </summary>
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
    <MessageContract(WrapperName:="BeginDownloadPolicyListProcess.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class


#End Region

#Region " Response "

    ''' <summary>
    ''' Response class defined to request specific data object(s)
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="BeginDownloadPolicyListProcess.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
