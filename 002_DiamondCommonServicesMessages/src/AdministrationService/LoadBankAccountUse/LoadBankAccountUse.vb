' Message contracts for loading bank account use records. The request is empty, and the response
' returns a BankAccountUse collection that its getter creates on first read.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadBankAccountUse

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <MessageContract(WrapperName:="LoadBankAccountUse.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <DataContract()>
    <KnownType(GetType(BankAccountUse))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' No initializer; the getter below creates the collection on demand, so the property never
        ''' returns Nothing.
        ''' </summary>
        <DataMember(Name:="BankAccountUseIDDscr", EmitDefaultValue:=False)>
        Private m_BankAccountUseIDDscr As InsCollection(Of BankAccountUse)
        Public Property BankAccountUseIDDscr() As InsCollection(Of BankAccountUse)
            Get
                ' Lazy creation also changes serialization. Before the first read, a Nothing field
                ' is omitted; after it, an empty element is written.
                If m_BankAccountUseIDDscr Is Nothing Then
                    m_BankAccountUseIDDscr = New InsCollection(Of BankAccountUse)
                End If
                Return m_BankAccountUseIDDscr
            End Get

            Set(ByVal value As InsCollection(Of BankAccountUse))
                m_BankAccountUseIDDscr = value
            End Set
        End Property

        ''' <summary>
        ''' Callbacks the serializer invokes before and after writing and after reading. Their
        ''' bodies are empty, so they change no state.
        ''' </summary>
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

    <MessageContract(WrapperName:="LoadBankAccountUse.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
