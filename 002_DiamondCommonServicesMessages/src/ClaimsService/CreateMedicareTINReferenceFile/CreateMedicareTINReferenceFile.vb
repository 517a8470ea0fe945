' Carries a submission date to a service call and returns a success flag. The date travels as the
' shared InsDateTime type, and the generic RequestBase and ResponseBase wrap each payload under
' the wrapper names given below.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.CreateMedicareTINReferenceFile

    <DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase

        ''' <summary>
        ''' The date is written only when it differs from its type's default value, so a request
        ''' built without setting it sends no SubmissionDate element.
        ''' </summary>
        <DataMember(Name:="SubmissionDate", EmitDefaultValue:=False)>
        Private m_SubmissionDate As InsDateTime

        Public Property SubmissionDate() As InsDateTime
            Get
                Return m_SubmissionDate
            End Get
            Set(ByVal Value As InsDateTime)
                m_SubmissionDate = Value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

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

    <MessageContract(WrapperName:="CreateMedicareTINReferenceFile.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CreateMedicareTINReferenceFile.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
