' Request and response pair for loading bank account use records for a company-state-LOB and a
' bank account. RequestData carries both IDs, and ResponseData returns BankAccountUse items
' through a getter that never yields Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration


Namespace AdministrationService.LoadBankAccountCompanyLnkUse

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Both IDs are Integer, and either is omitted when 0. For example, setting only
        ''' BankAccountID = 5 sends one member, and the receiver reads CompanyStateLobId as 0.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobId As Integer
        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

        <DataMember(Name:="BankAccountID", EmitDefaultValue:=False)>
        Private m_BankAccountID As Integer
        Public Property BankAccountID() As Integer
            Get
                Return m_BankAccountID
            End Get
            Set(ByVal value As Integer)
                m_BankAccountID = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadBankAccountCompanyLnkUse.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' Registers both BankAccount and BankAccountUse as known types, while the collection itself is
    ''' typed to BankAccountUse.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(BankAccount))>
    <KnownType(GetType(BankAccountUse))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="BankAccountCompanyLnkUse", EmitDefaultValue:=False)>
        Private m_BankAccountCompanyLnkUse As New InsCollection(Of BankAccountUse)
        Public Property BankAccountCompanyLnkUse() As InsCollection(Of BankAccountUse)
            Get
                ' Supplies an empty collection when a deserialized response omitted the member,
                ' since the initializer did not run. Once stored, that collection is written as an
                ' empty element on any later serialization.
                If m_BankAccountCompanyLnkUse Is Nothing Then
                    m_BankAccountCompanyLnkUse = New InsCollection(Of BankAccountUse)
                End If
                Return m_BankAccountCompanyLnkUse
            End Get
            Set(ByVal value As InsCollection(Of BankAccountUse))
                m_BankAccountCompanyLnkUse = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="LoadBankAccountCompanyLnkUse.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
