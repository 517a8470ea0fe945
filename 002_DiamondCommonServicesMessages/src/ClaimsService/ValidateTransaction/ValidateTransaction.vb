' Defines the messages for validating claim transactions. The request carries transactions, their
' payees and three flags. The response returns transactions, payees, a transfer note, a success
' flag and an updated claimant vehicle. Each data class serializes its private fields through WCF
' data contract attributes. The response's serialization callbacks drop a blank transfer note from
' the wire while keeping it non-Nothing in memory.
#Region " Imports "

Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Transaction
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.ClaimControl

#End Region

Namespace ClaimsService.ValidateTransaction

    ''' <summary>
    ''' Transaction and Payee are listed as known types so the data contract serializer can resolve
    ''' both in the collections below.
    ''' </summary>
    <Runtime.Serialization.DataContract(), _
    KnownType(GetType(Transaction)), _
    KnownType(GetType(Payee))> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Request Properties "

        <DataMember(Name:="Transaction", EmitDefaultValue:=False)> _
        Private m_Transaction As InsCollection(Of Transaction)

        ''' <summary>
        ''' Payees travel separately from the transactions in their own collection; a Nothing
        ''' collection is left out of the message.
        ''' </summary>
        <DataMember(Name:="TransactionPayee", EmitDefaultValue:=False)> _
        Private m_TransactionPayee As InsCollection(Of Payee)

        <DataMember(Name:="InitialTransaction", EmitDefaultValue:=False)> _
        Private m_InitialTransaction As Boolean

        <DataMember(Name:="IsFromEOP", EmitDefaultValue:=False)> _
        Private m_IsFromEOP As Boolean

        ''' <summary>
        ''' Unlike its neighbours this field is Protected, so derived classes can read or set it
        ''' without going through the property setter.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="FromFNOL", EmitDefaultValue:=False)> _
        Protected m_FromFNOL As Boolean

#End Region

        Public Property Transaction() As InsCollection(Of Transaction)
            Get
                Return m_Transaction
            End Get
            Set(value As InsCollection(Of Transaction))
                m_Transaction = value
            End Set
        End Property

        Public Property TransactionPayee() As InsCollection(Of Payee)
            Get
                Return m_TransactionPayee
            End Get
            Set(value As InsCollection(Of Payee))
                m_TransactionPayee = value
            End Set
        End Property

        Public Property InitialTransaction() As Boolean
            Get
                Return m_InitialTransaction
            End Get
            Set(ByVal value As Boolean)
                m_InitialTransaction = value
            End Set
        End Property

        Public Property IsFromEOP() As Boolean
            Get
                Return m_IsFromEOP
            End Get
            Set(ByVal value As Boolean)
                m_IsFromEOP = value
            End Set
        End Property

        Public Property FromFNOL() As Boolean
            Get
                Return m_FromFNOL
            End Get
            Set(value As Boolean)
                ' Unlike the other setters, this one routes the value through the inherited
                ' SetFieldValue helper, passing the field, the member name and True. Whatever that
                ' helper does on assignment therefore applies to FromFNOL alone.
                SetFieldValue(Of Boolean)(Me.m_FromFNOL, value, "FromFNOL", True)
            End Set
        End Property

#Region " OnSerializing, OnSerialized, OnDeserialized Handlers "

        ''' <summary>
        ''' The request's serialization hooks are empty and leave every field as set.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnDeserialized()> _
       Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
        End Sub

#End Region

    End Class

    <Runtime.Serialization.DataContract(), _
        KnownType(GetType(Transaction)), _
        KnownType(GetType(Payee))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Response Properties "

        <DataMember(Name:="Transaction", EmitDefaultValue:=False)> _
        Private m_Transaction As InsCollection(Of Transaction)

        <DataMember(Name:="TransactionPayee", EmitDefaultValue:=False)> _
        Private m_TransactionPayee As InsCollection(Of Payee)

        <DataMember(Name:="TransferNote", EmitDefaultValue:=False)> _
        Private m_TransferNote As String

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        ''' <summary>
        ''' Sent only when not Nothing; the receiver gets Nothing when the sender left it unset.
        ''' </summary>
        <DataMember(Name:="UpdatedClaimantVehicle", EmitDefaultValue:=False)> _
        Private m_UpdatedClaimantVehicle As ClaimControlVehicle

#End Region

        Public Property Transaction() As InsCollection(Of Transaction)
            Get
                Return m_Transaction
            End Get
            Set(value As InsCollection(Of Transaction))
                m_Transaction = value
            End Set
        End Property

        Public Property TransactionPayee() As InsCollection(Of Payee)
            Get
                Return m_TransactionPayee
            End Get
            Set(value As InsCollection(Of Payee))
                m_TransactionPayee = value
            End Set
        End Property

        Public Property TransferNote() As String
            Get
                Return m_TransferNote
            End Get
            Set(ByVal value As String)
                m_TransferNote = value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property UpdatedClaimantVehicle() As ClaimControlVehicle
            Get
                Return m_UpdatedClaimantVehicle
            End Get
            Set(value As ClaimControlVehicle)
                m_UpdatedClaimantVehicle = value
            End Set
        End Property

#Region " OnSerializing, OnSerialized, OnDeserialized Handlers "

        ''' <summary>
        ''' Before writing, a null, empty or whitespace-only note becomes Nothing so it is left out.
        ''' For instance, a note of a single tab is not sent.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)

            If String.IsNullOrWhiteSpace(m_TransferNote) Then m_TransferNote = Nothing

        End Sub

        ''' <summary>
        ''' After writing, the field is set back to String.Empty, so code holding this object
        ''' afterwards never sees Nothing; the original whitespace is not restored.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)

            If m_TransferNote Is Nothing Then m_TransferNote = String.Empty

        End Sub

        ''' <summary>
        ''' After reading, an absent note, which leaves the field Nothing, becomes String.Empty, so
        ''' both sides see the same empty value.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()> _
       Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)

            If m_TransferNote Is Nothing Then m_TransferNote = String.Empty

        End Sub

#End Region

    End Class

    ''' <summary>
    ''' The empty Request and Response classes tie the data classes to the generic base messages;
    ''' the wrapper names set the body element name of each message.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="ValidateTransaction.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="ValidateTransaction.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
