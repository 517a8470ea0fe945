' Defines the SavePayee response body and the SavePayee message contracts. The response carries a
' success flag and one BillingAddressee, exposed under the name CheckPayee.
Imports Diamond.Common.Services.Messages
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace Global.Diamond.Common.Services.Messages.CheckService.SavePayee

    <DataContract, KnownType(GetType(BillingAddressee))>
    Public Class ResponseData
        Inherits ResponseDataBase
#Region " Type Member(s) "

        ''' <summary>
        ''' A Success of False is omitted and read back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' This is serialized as CheckPayee although its type is BillingAddressee, which the
        ''' KnownType above registers. Responses built in code start with a fresh instance, while
        ''' deserialized ones hold Nothing if the element was omitted.
        ''' </summary>
        <DataMember(Name:="CheckPayee", EmitDefaultValue:=False)>
        Private m_CheckPayee As New BillingAddressee()
#End Region

#Region " Type Constructor(s) "
#End Region

#Region " Type Event Handler(s) "
#End Region

#Region " Type Constant(s) "
#End Region

#Region " Type Enum(s) "
#End Region

#Region " Type Method(s) "
#End Region

#Region " Object Constructor(s) "
#End Region

#Region " Object Event Handler(s) "
#End Region

#Region " Object Property(ies) "
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' This is read-only, so fill the returned BillingAddressee's members rather than replacing
        ''' it.
        ''' </summary>
        Public ReadOnly Property CheckPayee() As BillingAddressee
            Get
                Return Me.m_CheckPayee
            End Get
        End Property
#End Region

#Region " Object Method(s) "
#End Region

    End Class

    <MessageContract(WrapperName:="SavePayee.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="SavePayee.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
