' Message contracts for loading bank accounts, with an empty RequestData and a ResponseData
' returning BankAccount items. The response property creates its collection on first read, so
' callers can iterate or add without checking for Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadAllBankAccounts

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <MessageContract(WrapperName:="LoadAllBankAccounts.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <DataContract()>
    <KnownType(GetType(BankAccount))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Declared without an initializer; the getter below supplies the collection on demand.
        ''' </summary>
        <DataMember(Name:="LoadAllBankAccounts", EmitDefaultValue:=False)>
        Private m_LoadAllBankAccounts As InsCollection(Of BankAccount)
        Public Property LoadAllBankAccounts() As InsCollection(Of BankAccount)
            Get
                ' Covers both a new response and a received one whose LoadAllBankAccounts element
                ' was absent: either way the caller gets an empty collection. Reading the property
                ' stores that collection, so a later serialization writes an empty element instead
                ' of omitting it.
                If m_LoadAllBankAccounts Is Nothing Then
                    m_LoadAllBankAccounts = New InsCollection(Of BankAccount)
                End If
                Return m_LoadAllBankAccounts
            End Get
            Set(ByVal value As InsCollection(Of BankAccount))
                m_LoadAllBankAccounts = value
            End Set
        End Property

        <OnSerializing()> _
      Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAllBankAccounts.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
