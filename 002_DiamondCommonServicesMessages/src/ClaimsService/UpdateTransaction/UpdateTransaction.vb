' Messages for updating a claim transaction. RequestData carries the TransactionData, an optional
' Note, the SaveAttempt mode, a TransactionSaveMode and a SaveWorkersCompDataOnly flag.
' ResponseData returns Success plus collections of Transaction and Payee objects. Serialization
' callbacks on RequestData keep a blank Note out of the message. They also ensure that code on
' either side reads an empty string rather than Nothing after serializing or deserializing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Transaction
Imports Diamond.Common.Enums.Claims

Namespace ClaimsService.UpdateTransaction
    <Serializable()>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="ClaimTransactionData", EmitDefaultValue:=False)>
        Private m_ClaimTransactionData As TransactionData

        <DataMember(Name:="Note", EmitDefaultValue:=False)>
        Private m_Note As String

        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=True)>
        Private m_SaveAttempt As SaveAttempt = SaveAttempt.Save

        <DataMember(Name:="SaveMode", EmitDefaultValue:=False)>
        Private m_SaveMode As TransactionSaveMode = TransactionSaveMode.Edit

        <DataMember(Name:="SaveWorkersCompDataOnly", EmitDefaultValue:=False)>
        Private m_saveWorkersCompDataOnly As Boolean

        Public Property ClaimTransactionData() As TransactionData
            Get
                Return m_ClaimTransactionData
            End Get
            Set(value As TransactionData)
                m_ClaimTransactionData = value
            End Set
        End Property

        Public Property Note() As String
            Get
                Return m_Note
            End Get
            Set(value As String)
                m_Note = value
            End Set
        End Property


        Public Property SaveAttempt() As SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set(value As SaveAttempt)
                m_SaveAttempt = value
            End Set
        End Property

        Public Property SaveMode() As TransactionSaveMode
            Get
                Return m_SaveMode
            End Get
            Set(value As TransactionSaveMode)
                m_SaveMode = value
            End Set
        End Property

        Public Property SaveWorkersCompDataOnly() As Boolean
            Get
                Return m_saveWorkersCompDataOnly
            End Get
            Set(value As Boolean)
                m_saveWorkersCompDataOnly = value
            End Set
        End Property

#Region " Serialization"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs before the request is written. A Note that is Nothing, empty or whitespace
            ' becomes Nothing, which EmitDefaultValue:=False then leaves out of the message.
            ' Example: a Note of three spaces is not sent at all.
            If String.IsNullOrWhiteSpace(m_Note) Then
                m_Note = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Runs after writing and restores String.Empty, so the sender's object never keeps
            ' Nothing here. A whitespace-only Note does not get its original text back: three
            ' spaces end up as an empty string.
            If m_Note Is Nothing Then
                m_Note = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Runs after reading. An absent Note member leaves the field Nothing, so it is
            ' replaced with String.Empty and receivers can use Note without checking for Nothing.
            If m_Note Is Nothing Then
                m_Note = String.Empty
            End If
        End Sub


#End Region

    End Class

    <Serializable()>
    <DataContract()>
    <KnownType(GetType(Transaction))>
    <KnownType(GetType(Payee))>
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_success As Boolean = False

        <DataMember(Name:="Transactions", EmitDefaultValue:=False)>
        Private m_Transactions As InsCollection(Of Transaction)

        <DataMember(Name:="Payees", EmitDefaultValue:=False)>
        Private m_Payees As InsCollection(Of Payee)

        Public Property Success() As Boolean
            Get
                Return m_success
            End Get
            Set(value As Boolean)
                m_success = value
            End Set
        End Property

        Public Property Transactions() As InsCollection(Of Transaction)
            Get
                ' Created on first read, so the getter never returns Nothing. A collection that
                ' was never read stays Nothing and is omitted; one that was read but left empty is
                ' serialized as empty.
                If m_Transactions Is Nothing Then
                    m_Transactions = New InsCollection(Of Transaction)
                End If
                Return m_Transactions
            End Get
            Set(value As InsCollection(Of Transaction))
                m_Transactions = value
            End Set
        End Property

        Public Property Payees() As InsCollection(Of Payee)
            Get
                If m_Payees Is Nothing Then
                    m_Payees = New InsCollection(Of Payee)
                End If
                Return m_Payees
            End Get
            Set(value As InsCollection(Of Payee))
                m_Payees = value
            End Set
        End Property
#Region " Serialization"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region
    End Class

    <MessageContract(WrapperName:="UpdateTransaction.Request"), Serializable()>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="UpdateTransaction.Response"), Serializable()>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
