' Message contracts for loading bank-account-to-company links. The request carries no filter
' fields of its own, and the response returns the links as a collection of BankAccountCompanyLnk.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadAllBankAccountCompanyLnk

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <MessageContract(WrapperName:="LoadAllBankAccountCompanyLnk.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <DataContract()>
    <KnownType(GetType(BankAccountCompanyLnk))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The New initializer gives a response built in code an empty collection. The
        ''' DataContractSerializer does not run field initializers when reading, so a received
        ''' response that omitted this member returns Nothing here.
        ''' </summary>
        <DataMember(Name:="AllBankAccountCompanyLnk", EmitDefaultValue:=False)>
        Private m_AllBankAccountCompanyLnk As New InsCollection(Of BankAccountCompanyLnk)
        Public Property AllBankAccountCompanyLnk() As InsCollection(Of BankAccountCompanyLnk)
            Get
                Return m_AllBankAccountCompanyLnk
            End Get
            Set(ByVal value As InsCollection(Of BankAccountCompanyLnk))
                m_AllBankAccountCompanyLnk = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="LoadAllBankAccountCompanyLnk.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
