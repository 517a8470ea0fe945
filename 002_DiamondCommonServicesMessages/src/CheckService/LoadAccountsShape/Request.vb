' Defines the LoadAccountsShape messages: a request with no members of its own, and a response
' returning a collection of BankAccount objects. The response collection is built on first read,
' so an omitted array reads as an empty collection rather than Nothing.
Imports Diamond.Common.Services.Messages.Base
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization

Namespace CheckService.LoadAccountsShape

#Region " Request Data "
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
    End Class
#End Region

#Region " Response Data "
    ''' <summary>
    ''' KnownType lets the data contract serializer handle BankAccount items in the collection.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    <KnownType(GetType(BankAccount))> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="BankAccountArray", EmitDefaultValue:=False)> Private m_BankAccountArray As InsCollection(Of BankAccount)
#Region " Public Properties "
        ' Public Properties
        Public Property BankAccountArray() As InsCollection(Of BankAccount)
            Get
                ' The serializer writes the field, so the collection is sent only after it has
                ' been set or read; until then EmitDefaultValue False leaves it out.
                If m_BankAccountArray Is Nothing Then
                    m_BankAccountArray = New InsCollection(Of BankAccount)
                End If
                Return m_BankAccountArray
            End Get
            Set(ByVal Value As InsCollection(Of BankAccount))
                m_BankAccountArray = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' These callbacks have no body, so no field is changed around serialization.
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
#End Region

#Region " Request "
    <MessageContract(WrapperName:="LoadAccountsShape.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
#End Region

#Region "Response"
    <MessageContract(WrapperName:="LoadAccountsShape.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
#End Region

End Namespace
