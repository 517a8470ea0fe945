' Defines the request and response messages for deleting one reinsurance policy by its ID. The
' request data carries the policy ID and the response data a success flag, and each is bound to
' its message as the type argument of the generic base it inherits, under the
' DeleteReinsurancePolicy wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.DeleteReinsurancePolicy
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An ID of 0 is the Integer default, so it is not written and the receiver sees 0 as well.
        ''' </summary>
        <DataMember(Name:="ReinsurancePolicyId", EmitDefaultValue:=False)> Private m_ReinsurancePolicyId As Integer

        Public Property ReinsurancePolicyId() As Integer
            Get
                Return Me.m_ReinsurancePolicyId
            End Get
            Set(value As Integer)
                Me.m_ReinsurancePolicyId = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is omitted from the message and reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

    End Class

    'Declares the message body for the request message
    <MessageContract(WrapperName:="DeleteReinsurancePolicy.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteReinsurancePolicy.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
