' Carries the inputs for submitting a transaction on a policy, plus flags that steer what the
' reply includes. Most members are omitted from the message while at their defaults, so unset
' values arrive as defaults. ReturnImageInResponse is the exception and is always written.
' Serialization callbacks keep blank remarks and references off the wire while making sure neither
' is Nothing in memory, and the package-part id list is created on first read.
Imports System.Runtime.Serialization

Namespace TransactionService.SubmitTransaction

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The data contract serializer does not run constructors or field initializers when
        ''' deserializing. This True default therefore applies only to objects built in code, and a
        ''' received object takes its value from the message.
        ''' </summary>
        Sub New()
            ' Default to 'True'
            AddWorkflowViewedRecord = True
        End Sub

        ''' <summary>
        ''' The effective date and time are sent as two separate InsDateTime members, and each is
        ''' omitted when it holds its type's default.
        ''' </summary>
        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)>
        Private m_TransactionEffectiveDate As Objects.InsDateTime

        Public Property TransactionEffectiveDate As Objects.InsDateTime
            Get
                Return m_TransactionEffectiveDate
            End Get
            Set(value As Objects.InsDateTime)
                m_TransactionEffectiveDate = value
            End Set
        End Property

        <DataMember(Name:="TransactionEffectiveTime", EmitDefaultValue:=False)>
        Private m_TransactionEffectiveTime As Objects.InsDateTime

        Public Property TransactionEffectiveTime As Objects.InsDateTime
            Get
                Return m_TransactionEffectiveTime
            End Get
            Set(value As Objects.InsDateTime)
                m_TransactionEffectiveTime = value
            End Set
        End Property

        <DataMember(Name:="DateReceived", EmitDefaultValue:=False)>
        Private m_DateReceived As Objects.InsDateTime

        Public Property DateReceived As Objects.InsDateTime
            Get
                Return m_DateReceived
            End Get
            Set(value As Objects.InsDateTime)
                m_DateReceived = value
            End Set
        End Property

        ''' <summary>
        ''' An enum value of 0 is never written, and a missing member reads back as 0.
        ''' </summary>
        <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)>
        Private m_TransactionTypeId As Enums.TransType

        Public Property TransactionTypeId As Enums.TransType
            Get
                Return m_TransactionTypeId
            End Get
            Set(value As Enums.TransType)
                m_TransactionTypeId = value
            End Set
        End Property

        <DataMember(Name:="TransactionSourceId", EmitDefaultValue:=False)>
        Private m_TransactionSourceId As Enums.TransSource

        Public Property TransactionSourceId As Enums.TransSource
            Get
                Return m_TransactionSourceId
            End Get
            Set(value As Enums.TransSource)
                m_TransactionSourceId = value
            End Set
        End Property

        ''' <summary>
        ''' A reason id of 0 is omitted and read back as 0.
        ''' </summary>
        <DataMember(Name:="TransactionReasonId", EmitDefaultValue:=False)>
        Private m_TransactionReasonId As Integer

        Public Property TransactionReasonId As Integer
            Get
                Return m_TransactionReasonId
            End Get
            Set(value As Integer)
                m_TransactionReasonId = value
            End Set
        End Property

        ''' <summary>
        ''' Blank remarks are turned into Nothing just before writing, in OnSerializingMethod, and
        ''' so are not sent.
        ''' </summary>
        <DataMember(Name:="TransactionRemarks", EmitDefaultValue:=False)>
        Private m_TransactionRemarks As String

        Public Property TransactionRemarks As String
            Get
                Return m_TransactionRemarks
            End Get
            Set(value As String)
                m_TransactionRemarks = value
            End Set
        End Property

        <DataMember(Name:="TransactionReference", EmitDefaultValue:=False)>
        Private m_TransactionReference As String

        Public Property TransactionReference As String
            Get
                Return m_TransactionReference
            End Get
            Set(value As String)
                m_TransactionReference = value
            End Set
        End Property

        ''' <summary>
        ''' A PolicyId or PolicyImageNumber of 0 is omitted, so the receiver cannot tell 0 from
        ''' unset.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNumber", EmitDefaultValue:=False)>
        Private m_PolicyImageNumber As Integer

        Public Property PolicyImageNumber As Integer
            Get
                Return m_PolicyImageNumber
            End Get
            Set(value As Integer)
                m_PolicyImageNumber = value
            End Set
        End Property

        <DataMember(Name:="TransactionUserId", EmitDefaultValue:=False)>
        Private m_TransactionUserId As Integer

        Public Property TransactionUserId As Integer
            Get
                Return m_TransactionUserId
            End Get
            Set(value As Integer)
                m_TransactionUserId = value
            End Set
        End Property

        <DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)>
        Private m_WorkflowQueueId As Integer

        Public Property WorkflowQueueId As Integer
            Get
                Return m_WorkflowQueueId
            End Get
            Set(value As Integer)
                m_WorkflowQueueId = value
            End Set
        End Property

        ''' <summary>
        ''' Each Boolean flag from here on is written only when True, so False and an absent member
        ''' read the same.
        ''' </summary>
        <DataMember(Name:="IsAutomaticTransaction", EmitDefaultValue:=False)>
        Private m_IsAutomaticTransaction As Boolean

        Public Property IsAutomaticTransaction As Boolean
            Get
                Return m_IsAutomaticTransaction
            End Get
            Set(value As Boolean)
                m_IsAutomaticTransaction = value
            End Set
        End Property

        <DataMember(Name:="IsTransactionEffectiveTimeOverridden", EmitDefaultValue:=False)>
        Private m_IsTransactionEffectiveTimeOverridden As Boolean

        Public Property IsTransactionEffectiveTimeOverridden As Boolean
            Get
                Return m_IsTransactionEffectiveTimeOverridden
            End Get
            Set(value As Boolean)
                m_IsTransactionEffectiveTimeOverridden = value
            End Set
        End Property

        <DataMember(Name:="IsAutomaticallyIssueTransactionChecked", EmitDefaultValue:=False)>
        Private m_IsAutomaticallyIssueTransactionChecked As Boolean

        Public Property IsAutomaticallyIssueTransactionChecked As Boolean
            Get
                Return m_IsAutomaticallyIssueTransactionChecked
            End Get
            Set(value As Boolean)
                m_IsAutomaticallyIssueTransactionChecked = value
            End Set
        End Property

        ''' <summary>
        ''' Carries a SubmitTransInfo, the same type other operations here send as STI, and is
        ''' omitted when Nothing.
        ''' </summary>
        <DataMember(Name:="TransactionInformation", EmitDefaultValue:=False)>
        Private m_TransactionInformation As Objects.Transactions.SubmitTransInfo

        Public Property TransactionInformation As Objects.Transactions.SubmitTransInfo
            Get
                Return m_TransactionInformation
            End Get
            Set(value As Objects.Transactions.SubmitTransInfo)
                m_TransactionInformation = value
            End Set
        End Property

        ''' <summary>
        ''' Holds ApplyCash receipt data and is left out of the message when Nothing.
        ''' </summary>
        <DataMember(Name:="ReceiptData", EmitDefaultValue:=False)>
        Private m_ReceiptData As Objects.Billing.ApplyCash

        Public Property ReceiptData As Objects.Billing.ApplyCash
            Get
                Return m_ReceiptData
            End Get
            Set(value As Objects.Billing.ApplyCash)
                m_ReceiptData = value
            End Set
        End Property

        <DataMember(Name:="IsQuote", EmitDefaultValue:=False)>
        Private m_IsQuote As Boolean

        Public Property IsQuote As Boolean
            Get
                Return m_IsQuote
            End Get
            Set(value As Boolean)
                m_IsQuote = value
            End Set
        End Property

        <DataMember(Name:="TransferCreditBalance", EmitDefaultValue:=False)>
        Private m_TransferCreditBalance As Boolean

        Public Property TransferCreditBalance As Boolean
            Get
                Return m_TransferCreditBalance
            End Get
            Set(value As Boolean)
                m_TransferCreditBalance = value
            End Set
        End Property

        ''' <summary>
        ''' An empty list is not the default value, so it is written as an empty element, and only a
        ''' Nothing field is omitted.
        ''' </summary>
        <DataMember(Name:="SelectedPackagePartIdentifiers", EmitDefaultValue:=False)>
        Private m_SelectedPackagePartIdentifiers As List(Of Integer)

        ''' <summary>
        ''' The property is read-only with lazy creation, so callers add ids to the returned list
        ''' rather than assigning one. Deserialization leaves the field Nothing when the member is
        ''' absent, so the first read after receipt creates an empty list instead of returning
        ''' Nothing.
        ''' </summary>
        Public ReadOnly Property SelectedPackagePartIdentifiers As List(Of Integer)
            Get
                If m_SelectedPackagePartIdentifiers Is Nothing Then
                    m_SelectedPackagePartIdentifiers = New List(Of Integer)
                End If
                Return m_SelectedPackagePartIdentifiers
            End Get
        End Property

        ''' <summary>
        ''' EmitDefaultValue True writes the value even when it is False, so a caller's False always
        ''' reaches the receiver. This matters because the initializer's True is not applied during
        ''' deserialization, and an omitted member would read as False.
        ''' </summary>
        <DataMember(Name:="ReturnImageInResponse", EmitDefaultValue:=True)>
        Private m_ReturnImageInResponse As Boolean = True

        Public Property ReturnImageInResponse As Boolean
            Get
                Return m_ReturnImageInResponse
            End Get
            Set(value As Boolean)
                m_ReturnImageInResponse = value
            End Set
        End Property

        ''' <summary>
        ''' The data member is declared on an auto-property, so its wire name is the property name
        ''' AddWorkflowViewedRecord. True is written, while False is omitted and reads back as
        ''' False, matching an explicit False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property AddWorkflowViewedRecord As Boolean

        ''' <summary>
        ''' Ensures that empty strings are set to NULL when serializing/deserializing
        ''' </summary>
        ''' <param name="context"></param>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Runs before writing: Nothing, empty or whitespace-only remarks become Nothing so
            ' that EmitDefaultValue False drops them. For example, TransactionRemarks "  " is not
            ' sent, and after OnSerializedMethod it reads as String.Empty on the sender.
            If String.IsNullOrWhiteSpace(m_TransactionRemarks) = True Then m_TransactionRemarks = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionReference) = True Then m_TransactionReference = Nothing
        End Sub

        ''' <summary>
        ''' Ensures that NULL values are set to empty strings when serializing/deserializing to preserve the object model
        ''' </summary>
        ''' <param name="context"></param>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restores String.Empty after writing, so the sender's object is not left holding the
            ' Nothing set just before.
            If m_TransactionRemarks Is Nothing Then m_TransactionRemarks = String.Empty
            If m_TransactionReference Is Nothing Then m_TransactionReference = String.Empty
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Absent remarks or an absent reference deserialize as Nothing, and converting them to
            ' String.Empty means readers of a received object never see Nothing.
            If m_TransactionRemarks Is Nothing Then m_TransactionRemarks = String.Empty
            If m_TransactionReference Is Nothing Then m_TransactionReference = String.Empty
        End Sub

    End Class

End Namespace
