' Defines the WCF messages for loading the LoadComBankAccount records. RequestData adds no
' members, and ResponseData returns a collection of Administration.LoadComBankAccount objects.
' Request and Response wrap these under the "LoadComBankAccount" wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace AdministrationService.LoadComBankAccount

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()

        End Sub


    End Class

    <DataContract()>
    <KnownType(GetType(Administration.LoadComBankAccount))>
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()

        End Sub

        ''' <summary>
        ''' This field has no initializer, so the property returns Nothing until a collection is
        ''' assigned. A Nothing collection is left out of the message and is read back as Nothing by
        ''' the receiver.
        ''' </summary>
        <DataMember(Name:="LoadComBankAccount", EmitDefaultValue:=False)>
        Private m_LoadComBankAccount As InsCollection(Of Administration.LoadComBankAccount)
        Public Property LoadComBankAccount() As InsCollection(Of Administration.LoadComBankAccount)
            Get
                Return m_LoadComBankAccount
            End Get

            Set(ByVal value As InsCollection(Of Administration.LoadComBankAccount))
                m_LoadComBankAccount = value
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

    ''' <summary>
    ''' Changing these wrapper names changes the message element names that clients expect.
    ''' </summary>
    <MessageContract(WrapperName:="LoadComBankAccount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadComBankAccount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
