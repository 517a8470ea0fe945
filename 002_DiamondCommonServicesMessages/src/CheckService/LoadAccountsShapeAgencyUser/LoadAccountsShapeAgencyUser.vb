' Defines the messages that load bank accounts for a user id. The request carries `UsersId`, and
' the response returns a collection of `BankAccount` objects under the name `BankAccountArray`.
' The collection getter creates an empty collection when none exists, so readers never get
' Nothing.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CheckService.LoadAccountsShapeAgencyUser

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A `UsersId` of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="UsersId")> _
        Private m_UsersId As Integer
        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal Value As Integer)
                m_UsersId = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' `KnownType` registers `BankAccount` so items in the collection can be serialized.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Objects.Administration.BankAccount))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="BankAccountArray")> _
        Private m_BankAccountArray As Objects.InsCollection(Of Objects.Administration.BankAccount)

        ''' <summary>
        ''' Despite its name, this is an `InsCollection`, not an array. The getter creates it on
        ''' first access, which covers both new responses and deserialized responses with no
        ''' accounts.
        ''' </summary>
        Public Property BankAccountArray() As Objects.InsCollection(Of Objects.Administration.BankAccount)
            Get
                If m_BankAccountArray Is Nothing Then m_BankAccountArray = New Objects.InsCollection(Of Objects.Administration.BankAccount)
                Return m_BankAccountArray
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.Administration.BankAccount))
                m_BankAccountArray = value
            End Set
        End Property

        ''' <summary>
        ''' All three hooks are empty, so serialization leaves the collection as it is.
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
    <MessageContract(WrapperName:="LoadAccountsShapeAgencyUser.Request")> _
      Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAccountsShapeAgencyUser.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
