' Defines the WCF messages for loading bank accounts. RequestData adds no members, and
' ResponseData returns BankAccount records together with a separate Address collection. Both
' BankAccount and Address are declared as known types.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace AdministrationService.LoadBankAccount

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()

        End Sub


    End Class

    <DataContract()>
    <KnownType(GetType(BankAccount))>
    <KnownType(GetType(Address))>
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()

        End Sub

        ''' <summary>
        ''' There is no initializer, so BankBillingRecords can be Nothing on both sides, and a
        ''' Nothing value is omitted from the message.
        ''' </summary>
        <DataMember(Name:="BankBillingRecords", EmitDefaultValue:=False)>
        Private m_BankBillingRecords As InsCollection(Of BankAccount)
        Public Property BankBillingRecords() As InsCollection(Of BankAccount)
            Get
                Return m_BankBillingRecords
            End Get

            Set(ByVal value As InsCollection(Of BankAccount))
                m_BankBillingRecords = value
            End Set
        End Property

        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Private m_Address As InsCollection(Of Objects.Address)
        ''' <summary>
        ''' The getter creates an empty collection on first read, so callers never see Nothing, even
        ''' after deserializing a message that lacked "Address". Reading the property before sending
        ''' also replaces Nothing with an empty collection, and that empty collection is then
        ''' emitted.
        ''' </summary>
        Public Property Address() As InsCollection(Of Objects.Address)
            Get
                If m_Address Is Nothing Then
                    m_Address = New InsCollection(Of Objects.Address)
                End If

                Return m_Address
            End Get

            Set(ByVal value As InsCollection(Of Objects.Address))
                m_Address = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub
    End Class

    <MessageContract(WrapperName:="LoadBankAccount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadBankAccount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
