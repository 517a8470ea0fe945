' Defines the contracts for validating a new claim occurrence for a policy number and a loss date.
' The request adds context: the kind of save attempt, whether the call came from the web, a
' version id, and the shell-policy and loss-time flags. Besides Success, the response returns
' policy details: policy id, image number, version id and status code id, plus flags for whether
' the recent image was used and whether the policy was not found. PolicyNumber goes through the
' same blank-to-absent and absent-to-empty hooks used by the other validation requests. All other
' fields rely on EmitDefaultValue False alone.
Imports Diamond.Common.Services.Messages.MessageHeaders
Imports Diamond.Common.Services.Messages.MessageBases
Imports Diamond.Common.Services.Messages.DataContracts
Imports Diamond.Common.Enums.Claims
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ClaimsService.ValidateNewClaimOccurrence
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Public Properties "
#Region " Data Members "
    ''' <summary>
    ''' SaveAttempt is an enum whose default is its zero value. A request carrying that value leaves
    ''' the element out, and the service reads the same zero value back.
    ''' </summary>
    <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)>
    Private m_SaveAttempt As SaveAttempt

    <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
    Private m_PolicyNumber As String

    <DataMember(Name:="LossDate", EmitDefaultValue:=False)>
    Private m_LossDate As Date

    <DataMember(Name:="LossTimeGiven", EmitDefaultValue:=False)>
    Private m_LossTimeGiven As Boolean

    ''' <summary>
    ''' A False CalledFromWeb is omitted, so a caller that never sets it reads the same as one that
    ''' sets it to False.
    ''' </summary>
    <DataMember(Name:="CalledFromWeb", EmitDefaultValue:=False)>
    Private m_CalledFromWeb As Boolean

    ''' <summary>
    ''' A VersionId of 0 is not sent. The response also has a VersionId, which is serialized
    ''' separately.
    ''' </summary>
    <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
    Private m_VersionId As Integer

    <DataMember(Name:="IsShellPolicy", EmitDefaultValue:=False)>
    Private m_IsShellPolicy As Boolean

#End Region

    Public Property SaveAttempt() As SaveAttempt
        Get
            Return m_SaveAttempt
        End Get
        Set(ByVal value As SaveAttempt)
            m_SaveAttempt = value
        End Set
    End Property
    Public Property PolicyNumber() As String
        Get
            Return m_PolicyNumber
        End Get
        Set(ByVal value As String)
            m_PolicyNumber = value
        End Set
    End Property
    Public Property LossDate() As Date
        Get
            Return m_LossDate
        End Get
        Set(ByVal value As Date)
            m_LossDate = value
        End Set
    End Property
    Public Property LossTimeGiven() As Boolean
        Get
            Return m_LossTimeGiven
        End Get
        Set(ByVal value As Boolean)
            m_LossTimeGiven = value
        End Set
    End Property

    Public Property CalledFromWeb() As Boolean
        Get
            Return m_CalledFromWeb
        End Get
        Set(ByVal value As Boolean)
            m_CalledFromWeb = value
        End Set
    End Property

    Public Property VersionId() As Integer
        Get
            Return m_VersionId
        End Get
        Set(ByVal value As Integer)
            m_VersionId = value
        End Set
    End Property

    Public Property IsShellPolicy() As Boolean
        Get
            Return m_IsShellPolicy
        End Get
        Set(ByVal value As Boolean)
            m_IsShellPolicy = value
        End Set
    End Property

#End Region

#Region " SerializationHooks "

    ''' <summary>
    ''' Before writing, a Nothing, empty or whitespace PolicyNumber is set to Nothing so the element
    ''' is omitted. Example: "" produces no PolicyNumber element.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then
            Me.m_PolicyNumber = Nothing
        End If
    End Sub

    ''' <summary>
    ''' After writing, a Nothing PolicyNumber is set back to an empty string, so the request object
    ''' stays usable after it is sent.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If Me.m_PolicyNumber Is Nothing Then
            Me.m_PolicyNumber = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' After reading, an omitted PolicyNumber becomes an empty string. The service therefore always
    ''' sees a string, never Nothing.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If Me.m_PolicyNumber Is Nothing Then
            Me.m_PolicyNumber = String.Empty
        End If
    End Sub

#End Region

End Class


<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Public Properties "
#Region " Data Members "
    ''' <summary>
    ''' Every response field is dropped when it holds its default. Example: a response with only
    ''' PolicyNotFound set to True carries that one element, and the caller reads Success as False,
    ''' PolicyId as 0, PolicyImageNum as 0 and so on.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

    ''' <summary>
    ''' PolicyId, PolicyImageNum and VersionId come back as 0 when not set, and 0 is not sent. A
    ''' caller cannot tell an unset id from an id of 0.
    ''' </summary>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer

    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
    Private m_PolicyImageNum As Integer

    <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
    Private m_VersionId As Integer

    <DataMember(Name:="RecentImageUsed", EmitDefaultValue:=False)>
    Private m_RecentImageUsed As Boolean

    ''' <summary>
    ''' Success and PolicyNotFound are separate flags. A response where both are False looks the
    ''' same on the wire as one where neither was set.
    ''' </summary>
    <DataMember(Name:="PolicyNotFound", EmitDefaultValue:=False)>
    Private m_PolicyNotFound As Boolean

    ''' <summary>
    ''' A status code id of 0 is omitted and reads back as 0.
    ''' </summary>
    <DataMember(Name:="PolicyStatuscodeId", EmitDefaultValue:=False)>
    Private m_PolicyStatuscodeId As Integer

#End Region

    Public Property Success As Boolean
        Get
            Return m_Success
        End Get
        Set(value As Boolean)
            m_Success = value
        End Set
    End Property
    Public Property PolicyId As Integer
        Get
            Return m_PolicyId
        End Get
        Set(value As Integer)
            m_PolicyId = value
        End Set
    End Property
    Public Property PolicyImageNum As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(value As Integer)
            m_PolicyImageNum = value
        End Set
    End Property
    Public Property VersionId As Integer
        Get
            Return m_VersionId
        End Get
        Set(value As Integer)
            m_VersionId = value
        End Set
    End Property

    ''' <summary>
    ''' A False RecentImageUsed is omitted and reads back as False.
    ''' </summary>
    Public Property RecentImageUsed() As Boolean
        Get
            Return m_RecentImageUsed
        End Get
        Set(ByVal value As Boolean)
            m_RecentImageUsed = value
        End Set
    End Property

    Public Property PolicyNotFound() As Boolean
        Get
            Return m_PolicyNotFound
        End Get
        Set(ByVal value As Boolean)
            m_PolicyNotFound = value
        End Set
    End Property

    Public Property PolicyStatuscodeId() As Integer
        Get
            Return m_PolicyStatuscodeId
        End Get
        Set(ByVal value As Integer)
            m_PolicyStatuscodeId = value
        End Set
    End Property

#End Region
End Class


''' <summary>
''' The wrapper names tie this request and response to the ValidateNewClaimOccurrence operation on
''' the wire.
''' </summary>
<MessageContract(WrapperName:="ValidateNewClaimOccurrence.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

<MessageContract(WrapperName:="ValidateNewClaimOccurrence.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class
End Namespace
