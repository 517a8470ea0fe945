' Defines the save-billing messages: a request body of type `RequestData` and a response body that
' carries only a `Success` flag. Both are wrapped in named message contracts.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Namespace BillingService.SaveBillingInfo

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With `EmitDefaultValue` set to False, a False value is left out of the message, and the
        ''' reader still gets False as the default.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")> _
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SaveBillingInfo.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' The response body is the `ResponseData` class above.
    ''' </summary>
    <MessageContract(WrapperName:="SaveBillingInfo.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
