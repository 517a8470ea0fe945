Imports System.Runtime.Serialization

Namespace ClaimsService.SaveTransaction
	''' <summary>
	''' Marked Serializable as well as DataContract, so the serialization callbacks below also run
	''' under formatters that honor these attributes.
	''' </summary>
	<Serializable()> _
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimTransactionData", EmitDefaultValue:=False)> Private m_ClaimTransactionData As Common.Objects.Claims.Transaction.TransactionData

		''' <summary>
		''' A note that is written on this transaction.  Currently this will only add a Summary note.
		''' </summary>
		<DataMember(Name:="Note", EmitDefaultValue:=False)> Private m_Note As String

		''' <summary>
		''' Always written, even at the enum's zero value. The Save initializer applies only to
		''' instances built with New, because deserialization skips field initializers.
		''' </summary>
		<DataMember(Name:="SaveAttempt", EmitDefaultValue:=True)> Private m_SaveAttempt As Common.Enums.Claims.SaveAttempt = Diamond.Common.Enums.Claims.SaveAttempt.Save

		''' <summary>
		''' Omitted only when it is the enum's zero member. The receiver then gets that zero member,
		''' not this initializer.
		''' </summary>
		<DataMember(Name:="SaveMode", EmitDefaultValue:=False)> Private m_SaveMode As Common.Enums.Claims.TransactionSaveMode = Diamond.Common.Enums.Claims.TransactionSaveMode.ClaimTransaction

		''' <summary>
		''' ValidateOnly, InitialTransaction and IsFromEOP travel only when True. An absent element
		''' reads as False.
		''' </summary>
		<DataMember(Name:="ValidateOnly", EmitDefaultValue:=False)> Private m_ValidateOnly As Boolean

		<DataMember(Name:="InitialTransaction", EmitDefaultValue:=False)> Private m_InitialTransaction As Boolean

		<DataMember(Name:="IsFromEOP", EmitDefaultValue:=False)> Private m_IsFromEOP As Boolean

		''' <summary>
		''' The close reason ids travel only when nonzero, and 0 means none was given.
		''' </summary>
		<DataMember(Name:="ClaimFeatureCloseReasonId", EmitDefaultValue:=False)> Private m_ClaimFeatureCloseReasonId As Integer
		
		<DataMember(Name:="ClaimCloseReasonId", EmitDefaultValue:=False)> Private m_ClaimCloseReasonId As Integer

		''' <summary>
		''' Blank values are sent as absent by the callbacks below.
		''' </summary>
		<DataMember(Name:="ClaimCloseReasonDscr", EmitDefaultValue:=False)> Private m_ClaimCloseReasonDscr As String
		
		''' <summary>Affects the Insured Details - Payment Profile only.</summary>
		<DataMember(Name:="UpdateDigitalPaymentProfile", EmitDefaultValue:=False)>
		Private m_UpdateDigitalPaymentProfile As Boolean
		
		''' <summary>
		''' Gets or sets the ClaimTransactionData value.
		''' </summary>
		''' <value>
		''' A <see cref="Common.Objects.Claims.Transaction.TransactionData">TransactionData</see>
		''' object that represents the Claim Transaction Data object to save.
		''' </value>
		Public Property ClaimTransactionData() As Common.Objects.Claims.Transaction.TransactionData
			Get
				Return m_ClaimTransactionData
			End Get
			Set(ByVal value As Common.Objects.Claims.Transaction.TransactionData)
				m_ClaimTransactionData = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Note value.
		''' </summary>
		''' <value>
		''' A <see cref="String"/> value that represents the note that is written on this transaction.
		''' </value>
		Public Property Note() As String
			Get
				Return m_Note
			End Get
			Set(ByVal value As String)
				m_Note = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets SaveAttempt type
		''' </summary>
		Public Property SaveAttempt() As Diamond.Common.Enums.Claims.SaveAttempt
			Get
				Return m_SaveAttempt
			End Get
			Set(ByVal value As Diamond.Common.Enums.Claims.SaveAttempt)
				m_SaveAttempt = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets SaveMode type
		''' </summary>
		Public Property SaveMode() As Diamond.Common.Enums.Claims.TransactionSaveMode
			Get
				Return m_SaveMode
			End Get
			Set(ByVal value As Diamond.Common.Enums.Claims.TransactionSaveMode)
				m_SaveMode = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets if this is just a ValidateOnly and doesn't truly save, will be true in most eop/split/clmconsolidated scenarios
		''' </summary>
		Public Property ValidateOnly() As Boolean
			Get
				Return m_ValidateOnly
			End Get
			Set(ByVal value As Boolean)
				m_ValidateOnly = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets if this is the first/initial transaction to be added to claimcontrol
		''' for this particular scenario using open estimates, transactions likely will not be created
		''' it is also used for setting claimtransactionstatus to closed and deductible status to applied
		''' </summary>
		Public Property InitialTransaction() As Boolean
			Get
				Return m_InitialTransaction
			End Get
			Set(ByVal value As Boolean)
				m_InitialTransaction = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets true if transaction is coming from the EOP process
		''' This is used to determine whether to update claimdemand start or stop dates
		''' </summary>
		Public Property IsFromEOP() As Boolean
			Get
				Return m_IsFromEOP
			End Get
			Set(ByVal value As Boolean)
				m_IsFromEOP = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the ClaimFeatureCloseReasonId when this Feature is being closed by Transaction Save.
		''' </summary>
		''' <remarks>
		''' Item defaults to 0
		''' </remarks>
		Public Property ClaimFeatureCloseReasonId() As Integer
			Get
				Return m_ClaimFeatureCloseReasonId
			End Get
			Set(ByVal value As Integer)
				m_ClaimFeatureCloseReasonId = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the ClaimCloseReasonId.
		''' </summary>
		Public Property ClaimCloseReasonId() As Integer
			Get
				Return m_ClaimCloseReasonId
			End Get
			Set(ByVal value As Integer)
				m_ClaimCloseReasonId = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets value for the Close Other reason Description when closing the claim.
		''' </summary>
		Public Property ClaimCloseReasonDscr() As String
			Get
				Return m_ClaimCloseReasonDscr
			End Get
			Set(ByVal value As String)
				m_ClaimCloseReasonDscr = value
			End Set
		End Property
		
		''' <summary>Affects the Insured Details - Payment Profile only.</summary>
		''' <remarks>That process should potentially be replaced with the SaveInsuredDetails request message.
		''' However, insured details does a lot of processing to reload and sort itself that is slower.
		''' </remarks>
		Public Property UpdateDigitalPaymentProfile() As Boolean
			Get
				Return m_UpdateDigitalPaymentProfile
			End Get
    		Set(ByVal value As Boolean)
    			m_UpdateDigitalPaymentProfile = value
    		End Set
    	End Property
		
		''' <summary>
		''' Turns blank strings into Nothing so that EmitDefaultValue False leaves them off the
		''' wire. For example, a Note of "   " sends no Note element.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Note) Then
				m_Note = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_ClaimCloseReasonDscr) Then
				m_ClaimCloseReasonDscr = Nothing
			End If
		End Sub

		''' <summary>
		''' Restores the sender's fields after writing. A whitespace-only value comes back as
		''' String.Empty, not as its original text.
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Note Is Nothing Then
				m_Note = String.Empty
			End If
			If m_ClaimCloseReasonDscr Is Nothing Then
				m_ClaimCloseReasonDscr = String.Empty
			End If
		End Sub

		''' <summary>
		''' Absent strings become String.Empty, so readers of Note and ClaimCloseReasonDscr never
		''' get Nothing after deserialization.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_Note Is Nothing Then
				m_Note = String.Empty
			End If
			If m_ClaimCloseReasonDscr Is Nothing Then
				m_ClaimCloseReasonDscr = String.Empty
			End If
		End Sub

	End Class
End Namespace
