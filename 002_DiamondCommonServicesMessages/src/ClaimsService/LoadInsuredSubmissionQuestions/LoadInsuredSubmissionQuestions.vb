' Messages for loading the insured submission questions tied to one version id. The questions are
' returned as ClaimsInsuredSubmissionQuestion items in an InsCollection, and Request and Response
' wrap these payloads under fixed wrapper names.
Imports Diamond.Common.Objects.Claims
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadInsuredSubmissionQuestions

    <DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase

        ''' <summary>
        ''' A VersionId of 0 is not sent, and the service reads it as 0.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Long

        Public Property VersionId() As Long
            Get
                Return m_VersionId
            End Get
            Set(value As Long)
                m_VersionId = value
            End Set
        End Property

    End Class

    <DataContract(), KnownType(GetType(ClaimsInsuredSubmissionQuestion))>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase
        ''' <summary>
        ''' The list begins empty on the sending side, so a response with no questions still carries
        ''' an empty QuestionList element. Assigning Nothing removes the element from the message.
        ''' </summary>
        <DataMember(Name:="QuestionList", EmitDefaultValue:=False)>
        Private m_QuestionList As InsCollection(Of ClaimsInsuredSubmissionQuestion) = New InsCollection(Of ClaimsInsuredSubmissionQuestion)()

        Public Property QuestionList() As InsCollection(Of ClaimsInsuredSubmissionQuestion)
            Get
                Return m_QuestionList
            End Get
            Set(value As InsCollection(Of ClaimsInsuredSubmissionQuestion))
                m_QuestionList = value
            End Set
        End Property
    End Class


    <MessageContract(WrapperName:="LoadInsuredSubmissionQuestions.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadInsuredSubmissionQuestions.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
