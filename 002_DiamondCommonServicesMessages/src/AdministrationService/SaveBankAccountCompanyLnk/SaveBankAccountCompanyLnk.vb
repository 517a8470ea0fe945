' Defines the messages for saving a link between a bank account and a company, sending the whole
' BankAccountCompanyLnk object. The response returns a Boolean SaveSuccess flag.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveBankAccountCompanyLnk

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The initializer gives a newly built request an empty link. The data contract serializer
        ''' does not run field initializers when reading, so a message without this element yields
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="BankAccountCompanyLnk", EmitDefaultValue:=False)> _
        Private m_BankAccount As BankAccountCompanyLnk = New BankAccountCompanyLnk()

        Public Property BankAccountCompanyLnk() As BankAccountCompanyLnk
            Get
                Return m_BankAccount
            End Get
            Set(ByVal value As BankAccountCompanyLnk)
                m_BankAccount = value
            End Set
        End Property

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written, so an absent element means the save did not report success.
        ''' </summary>
        <DataMember(Name:="SaveSuccess", EmitDefaultValue:=False)> _
        Private m_SaveSuccess As Boolean

        Public Property SaveSuccess() As Boolean
            Get
                Return m_SaveSuccess
            End Get
            Set(ByVal Value As Boolean)
                m_SaveSuccess = Value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SaveBankAccountCompanyLnk.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveBankAccountCompanyLnk.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
