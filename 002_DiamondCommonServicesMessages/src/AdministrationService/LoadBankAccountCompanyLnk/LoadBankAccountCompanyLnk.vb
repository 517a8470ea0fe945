' Request and response pair for loading the bank accounts linked to one company-state-LOB.
' RequestData carries CompanyStateLobID, as an Integer here rather than the Long used by
' LoadAgyCommDetailType, and ResponseData returns BankAccount items.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration


Namespace AdministrationService.LoadBankAccountCompanyLnk

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A CompanyStateLobID of 0 is left out of the message and read back as 0 by the receiver.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobID", EmitDefaultValue:=False)>
        Private m_CompanyStateLobID As Integer
        Public Property CompanyStateLobID() As Integer
            Get
                Return m_CompanyStateLobID
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobID = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadBankAccountCompanyLnk.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <DataContract()>
    <KnownType(GetType(BankAccount))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The As New initializer serves responses built in code, and the getter's Nothing check
        ''' serves deserialized ones, whose initializers are skipped.
        ''' </summary>
        <DataMember(Name:="BankAccountCompanyLnk", EmitDefaultValue:=False)>
        Private m_BankAccountCompanyLnk As New InsCollection(Of BankAccount)
        Public Property BankAccountCompanyLnk() As InsCollection(Of BankAccount)
            Get
                ' The first read on a Nothing field stores an empty collection, which from then on
                ' is serialized as an empty element rather than omitted.
                If m_BankAccountCompanyLnk Is Nothing Then
                    m_BankAccountCompanyLnk = New InsCollection(Of BankAccount)
                End If
                Return m_BankAccountCompanyLnk
            End Get
            Set(ByVal value As InsCollection(Of BankAccount))
                m_BankAccountCompanyLnk = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="LoadBankAccountCompanyLnk.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
