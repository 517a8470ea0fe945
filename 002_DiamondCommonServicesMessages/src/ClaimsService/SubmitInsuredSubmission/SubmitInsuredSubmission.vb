' Messages for submitting an insured's answers for a policy image. The request carries a
' collection of ClaimsInsuredSubmissionAnswerLink objects together with a policy id and image
' number, and the response returns a success flag. KnownType adds the answer link type to the
' serializer's accepted types for the request. Request and Response wrap these payloads through
' the generic message bases under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.SubmitInsuredSubmission

    <DataContract(), KnownType(GetType(ClaimsInsuredSubmissionAnswerLink))>
    Public Class RequestData
        Inherits Messages.RequestDataBase

        ''' <summary>
        ''' Unlike the response collections of the load messages, this field has no initial value
        ''' and its getter creates nothing, so Answers stays Nothing until a caller assigns it. A
        ''' Nothing collection is not written and the service then reads Nothing, while an empty
        ''' collection is sent as an empty element.
        ''' </summary>
        <DataMember(Name:="Answers", EmitDefaultValue:=False)>
        Private m_Answers As InsCollection(Of ClaimsInsuredSubmissionAnswerLink)
        ''' <summary>
        ''' PolicyId and PolicyImageNum are each omitted when 0, so an unset pair arrives as 0 and
        ''' 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer


        Public Property Answers() As InsCollection(Of ClaimsInsuredSubmissionAnswerLink)
            Get
                Return m_Answers
            End Get
            Set(ByVal Value As InsCollection(Of ClaimsInsuredSubmissionAnswerLink))
                m_Answers = Value
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                m_PolicyImageNum = Value
            End Set
        End Property

        ''' <summary>
        ''' Is called before serialization happens
        ''' </summary>
        <OnSerializingAttribute>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'prepare for serialization

        End Sub
        ''' <summary>
        ''' Is called after serialization happens
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'after serialization reset to defaults
        End Sub
        ''' <summary>
        ''' Is called after deserialization happens
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'after deserialization reset to defaults if needed
        End Sub
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

        ''' <summary>
        ''' Success is left out when False, so the caller reads False both for a failed call and for
        ''' a response without the element.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SubmitInsuredSubmission.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SubmitInsuredSubmission.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
