' Messages for saving claim number field data: the request carries one ClaimNumberField object and
' the response a Boolean Result. The Imports lets the attributes be written as DataContract and
' DataMember without the namespace. The two message contracts are named ValidateSequence.Request
' and ValidateSequence.Response.
Imports System.Runtime.Serialization

Namespace ClaimsService.SaveClaimNumberFields

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Starts as a new ClaimNumberField, so a request built with New is never Nothing here. If
        ''' it is set to Nothing, the element is left out of the message.
        ''' </summary>
        <DataMember(Name:="ClaimNumberFieldData", EmitDefaultValue:=False)>
        Private m_claimnumberfielddata As Common.Objects.Claims.ClaimNumberField = New Common.Objects.Claims.ClaimNumberField

        Public Property ClaimNumberFieldData() As Common.Objects.Claims.ClaimNumberField
            Get
                Return m_claimnumberfielddata
            End Get
            Set(ByVal value As Common.Objects.Claims.ClaimNumberField)
                m_claimnumberfielddata = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written, so a missing Result reads as False.
        ''' </summary>
        <DataMember(Name:="Result", EmitDefaultValue:=False)> _
        Private m_result As Boolean

        Public Property Result() As Boolean
            Get
                Return m_result
            End Get
            Set(ByVal value As Boolean)
                m_result = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="ValidateSequence.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="ValidateSequence.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
