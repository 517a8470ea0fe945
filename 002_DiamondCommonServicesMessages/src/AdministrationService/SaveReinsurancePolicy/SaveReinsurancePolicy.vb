' Defines the messages for saving one reinsurance policy. The request carries the
' ReinsurancePolicy object, and the response carries a success flag but no policy. Each data class
' is the type argument of the generic request or response base, under the SaveReinsurancePolicy
' wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveReinsurancePolicy
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' If left Nothing, the element is not written and the service receives Nothing.
        ''' </summary>
        <DataMember(Name:="ReinsurancePolicy", EmitDefaultValue:=False)> Private m_ReinsurancePolicy As ReinsurancePolicy

        Public Property ReinsurancePolicy() As ReinsurancePolicy
            Get
                Return Me.m_ReinsurancePolicy
            End Get
            Set(value As ReinsurancePolicy)
                Me.m_ReinsurancePolicy = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is omitted from the message and reads back as False, so the response
        ''' gives no saved policy back and this flag is its sole result field.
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
    <MessageContract(WrapperName:="SaveReinsurancePolicy.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the response body.
    ''' </summary>
    <MessageContract(WrapperName:="SaveReinsurancePolicy.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
