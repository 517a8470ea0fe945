' Defines the messages for ShouldReferredByBeEnabled. The request sends a whole policy Image, and
' the response returns a single Success flag.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.Messages.AppService
Imports Diamond.Common.Objects

Namespace TransactionService.ShouldReferredByBeEnabled

    'For generating documentation
    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMemberAttribute(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Image
        Public Property PolicyImage() As Image
            Get
                Return Me.m_PolicyImage
            End Get
            Set(value As Image)
                Me.m_PolicyImage = value
            End Set
        End Property

    End Class

    'For generating documentation
    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is omitted from the message and read back as the Boolean default, False.
        ''' </summary>
        <DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ShouldReferredByBeEnabled.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ShouldReferredByBeEnabled.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
