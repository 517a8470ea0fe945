' Sends a user category id and a version id, and returns a read-only, lazily created collection of
' TransactionReasonViewableByUserCategory items. The category id starts at -1 and is always
' written, while a version id of 0 is omitted. The response callbacks do nothing.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Transactions

Namespace AdministrationService.LoadTransactionReasonViewableByUserCategory

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The -1 initializer runs only when the object is constructed in code, because field
        ''' initializers are skipped on deserialization. Since EmitDefaultValue is True, the sender
        ''' writes the value every time, so the receiver still gets the actual id.
        ''' </summary>
        <DataMember(Name:="UserCategoryId", EmitDefaultValue:=True)> _
        Private m_UserCategoryId As Int32 = -1
        Public Property UserCategoryId() As Int32
            Get
                Return m_UserCategoryId
            End Get
            Set(ByVal value As Int32)
                m_UserCategoryId = value
            End Set
        End Property

        ''' <summary>
        ''' A VersionId of 0 is not sent; the receiver's field then holds 0.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Int32
        Public Property VersionId() As Int32
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Int32)
                m_VersionId = value
            End Set
        End Property
    End Class

    <DataContract(), KnownType(GetType(EndorsementChange))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="ViewableReasons", EmitDefaultValue:=False)> _
        Private m_ViewableReasons As InsCollection(Of TransactionReasonViewableByUserCategory)
        ''' <summary>
        ''' Read-only, so callers fill the collection returned here instead of replacing it. A
        ''' collection that is never read stays Nothing in the field and is omitted from the reply.
        ''' </summary>
        Public ReadOnly Property ViewableReasons() As InsCollection(Of TransactionReasonViewableByUserCategory)
            Get
                If m_ViewableReasons Is Nothing Then
                    m_ViewableReasons = New InsCollection(Of TransactionReasonViewableByUserCategory)
                End If
                Return m_ViewableReasons
            End Get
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

    <MessageContract(WrapperName:="LoadTransactionReasonViewableByUserCategory.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadTransactionReasonViewableByUserCategory.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
