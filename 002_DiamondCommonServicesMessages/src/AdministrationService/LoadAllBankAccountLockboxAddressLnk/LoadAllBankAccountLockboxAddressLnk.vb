' Message contracts for loading bank account lockbox address links. The request has no fields of
' its own, and the response returns the links as a collection typed BankAccountCompanyLnk, the
' same element type the company-link messages use.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadAllBankAccountLockboxAddressLnk

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <MessageContract(WrapperName:="LoadAllBankAccountLockboxAddressLnk.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <DataContract()>
    <KnownType(GetType(BankAccountCompanyLnk))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Starts empty when the response is built in code. When a message lacking this member is
        ''' deserialized, the field stays Nothing, because initializers are not run then.
        ''' </summary>
        <DataMember(Name:="AllBankAccountLockboxAddressLnk", EmitDefaultValue:=False)>
        Private m_AllBankAccountLockboxAddressLnk As New InsCollection(Of BankAccountCompanyLnk)
        Public Property AllBankAccountLockboxAddressLnk() As InsCollection(Of BankAccountCompanyLnk)
            Get
                Return m_AllBankAccountLockboxAddressLnk
            End Get
            Set(ByVal value As InsCollection(Of BankAccountCompanyLnk))
                m_AllBankAccountLockboxAddressLnk = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="LoadAllBankAccountLockboxAddressLnk.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
