' Defines the request and response contracts for updating the submission state of a claim on a
' policy image. RequestData identifies the policy by id and image number and carries a
' SubmissionOccurring flag and the acting user's id. ResponseData returns a single Success flag.
' Every field uses EmitDefaultValue False, so zero ids and False flags are left out of the message
' and read back as their defaults.
Imports Diamond.Common.Services.Messages.MessageHeaders
Imports Diamond.Common.Services.Messages.MessageBases
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Services.Messages.DataContracts
Imports Diamond.Common.Objects.Claims.LossNotice
Imports Diamond.Common.Objects
Namespace ClaimsService.UpdateClaimSubmission
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Public Properties "
#Region " Data Members "
    ''' <summary>
    ''' Because 0 is never sent, a PolicyId or PolicyImageNum of 0 looks the same to the service as
    ''' one the caller never set.
    ''' </summary>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer

    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
    Private m_PolicyImageNum As Integer

    ''' <summary>
    ''' A False SubmissionOccurring is never written. The service cannot tell it from an omitted
    ''' flag, but both read as False.
    ''' </summary>
    <DataMember(Name:="SubmissionOccurring", EmitDefaultValue:=False)>
    Private m_SubmissionOccurring As Boolean

    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Private m_UsersId As Integer

#End Region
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
    Public Property SubmissionOccurring As Boolean
        Get
            Return m_SubmissionOccurring
        End Get
        Set(value As Boolean)
            m_SubmissionOccurring = value
        End Set
    End Property

    Public Property UsersId As Integer
        Get
            Return m_UsersId
        End Get
        Set(value As Integer)
            m_UsersId = value
        End Set
    End Property

#End Region
End Class

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Public Properties "
#Region " Data Members "
    ''' <summary>
    ''' A False Success is omitted and reads back as False, so a missing element and a failed update
    ''' look the same to the caller.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

#End Region
    Public Property Success As Boolean
        Get
            Return m_Success
        End Get
        Set(value As Boolean)
            m_Success = value
        End Set
    End Property
#End Region
End Class

''' <summary>
''' The wrapper names pair this request with its response on the wire.
''' </summary>
<MessageContract(WrapperName:="UpdateClaimSubmission.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="UpdateClaimSubmission.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
