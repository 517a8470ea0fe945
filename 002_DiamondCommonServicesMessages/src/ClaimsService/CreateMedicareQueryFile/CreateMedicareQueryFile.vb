' Defines the wire messages for a call that takes a company id and returns one success flag.
' RequestData and ResponseData hold the payload fields. Request and Response wrap them through the
' generic message bases under fixed wrapper element names, so a client and the service must agree
' on those names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.CreateMedicareQueryFile

    <DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyId = Value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

        ''' <summary>
        ''' EmitDefaultValue is False, so a False result is left out of the message. The reader then
        ''' gets False from the field's default, which means an absent flag and a failed call look
        ''' the same.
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

    <MessageContract(WrapperName:="CreateMedicareQueryFile.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CreateMedicareQueryFile.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
