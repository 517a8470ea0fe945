' Defines the messages for saving a bank account use, sent as a BankAccountCompanyLnk; the
' response returns a Boolean SaveSuccess.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveBankAccountUse

    <DataContract()> _
   Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Serialization reads this field directly, so Nothing is omitted even though the property
        ''' itself never returns Nothing.
        ''' </summary>
        <DataMember(Name:="BankAccountUse", EmitDefaultValue:=False)> _
        Private m_BankAccountUse As BankAccountCompanyLnk

        ''' <summary>
        ''' On first read it creates an empty BankAccountCompanyLnk whenever the field is Nothing,
        ''' including after a message that lacked the element, so callers need no null check.
        ''' </summary>
        Public Property BankAccountUse() As BankAccountCompanyLnk
            Get
                If m_BankAccountUse Is Nothing Then
                    m_BankAccountUse = New BankAccountCompanyLnk()
                End If
                Return m_BankAccountUse
            End Get
            Set(ByVal Value As BankAccountCompanyLnk)
                m_BankAccountUse = Value
            End Set
        End Property

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted and reads back as False.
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

    <MessageContract(WrapperName:="SaveBankAccountUse.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveBankAccountUse.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
