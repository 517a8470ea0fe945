Imports System.Runtime.Serialization

Namespace ClaimsService.SaveTransaction
	''' <summary>
	''' KnownType registers these types with the serializer for the transaction and payee
	''' collections below.
	''' </summary>
	<Serializable()> _
	<DataContract()> _
<KnownType(GetType(Common.Objects.Claims.Transaction.Transaction))> _
<KnownType(GetType(Common.Objects.Claims.Transaction.Payee))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Success or failure of saving claim transactions
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_success As Boolean = False

		''' <summary>
		''' The collections are omitted while they are Nothing. Their getters create an empty
		''' collection on first read, so reading one before sending puts an empty element on the
		''' wire.
		''' </summary>
		<DataMember(Name:="Transactions", EmitDefaultValue:=False)> Private m_Transactions As Common.Objects.InsCollection(Of Common.Objects.Claims.Transaction.Transaction)

		<DataMember(Name:="Payees", EmitDefaultValue:=False)> Private m_Payees As Common.Objects.InsCollection(Of Common.Objects.Claims.Transaction.Payee)

		<DataMember(Name:="ExplanationOfBenefits", EmitDefaultValue:=False)> Private m_ExplanationOfBenefits As Common.Objects.InsCollection(Of Common.Objects.Claims.Feature.ExplanationOfBenefits)

		''' <summary>
		''' Starts as String.Empty only for instances built with New. Deserialized instances get
		''' Empty from the OnDeserialized callback instead, since initializers do not run.
		''' </summary>
		<DataMember(Name:="Note", EmitDefaultValue:=False)> Private m_Note As String = String.Empty

		''' <summary>
		''' Omitted when it is the enum's zero member.
		''' </summary>
		<DataMember(Name:="FeatureStatus", EmitDefaultValue:=False)> Private m_FeatureStatus As Common.Enums.Claims.ClaimFeatureStatus

		<DataMember(Name:="UpdatedClaimantVehicle", EmitDefaultValue:=False)> Private m_UpdatedClaimantVehicle As Common.Objects.Claims.ClaimControl.ClaimControlVehicle

		''' <summary>
		''' Reload travels only when True.
		''' </summary>
		<DataMember(Name:="Reload", EmitDefaultValue:=False)> Private m_Reload As Boolean = False
		
		''' <summary>
		''' Gets or sets value if Claim Transaction was saved properly. Will be set to true if request was
		''' Successful but also in case of minor warnings where actions were disabled to avoid saving duplicate
		''' transactions in SCC. For the latter reason, always check HasWarnings().
		''' </summary>
		Public Property Success() As Boolean
			Get
				Return m_success
			End Get
			Set(ByVal value As Boolean)
				m_success = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets Transactions.
		''' </summary>
		Public Property Transactions() As Common.Objects.InsCollection(Of Common.Objects.Claims.Transaction.Transaction)
			Get
				' Never returns Nothing. A missing collection becomes a new empty one, which the
				' instance then keeps.
				If m_Transactions Is Nothing Then
					m_Transactions = New Common.Objects.InsCollection(Of Common.Objects.Claims.Transaction.Transaction)()
				End If
				Return m_Transactions
			End Get
			Set(ByVal value As Common.Objects.InsCollection(Of Common.Objects.Claims.Transaction.Transaction))
				m_Transactions = value
			End Set
		End Property


		Public Property Payees() As Common.Objects.InsCollection(Of Common.Objects.Claims.Transaction.Payee)
			Get
				If m_Payees Is Nothing Then
					m_Payees = New Common.Objects.InsCollection(Of Common.Objects.Claims.Transaction.Payee)()
				End If
				Return m_Payees
			End Get
			Set(ByVal value As Common.Objects.InsCollection(Of Common.Objects.Claims.Transaction.Payee))
				m_Payees = value
			End Set
		End Property

		''' <summary>
		'''Gets or Sets the ExplanationOfBenefits for A Claim Transaction
		''' </summary>
		Public Property ExplanationOfBenefits() As Common.Objects.InsCollection(Of Common.Objects.Claims.Feature.ExplanationOfBenefits)
			Get
				If m_ExplanationOfBenefits Is Nothing Then
					m_ExplanationOfBenefits = New Common.Objects.InsCollection(Of Common.Objects.Claims.Feature.ExplanationOfBenefits)()
				End If
				Return m_ExplanationOfBenefits
			End Get
			Set(ByVal value As Common.Objects.InsCollection(Of Common.Objects.Claims.Feature.ExplanationOfBenefits))
				m_ExplanationOfBenefits = value
			End Set
		End Property

		'Note is now a String containing all the notes written during this transaction in a simple format useful for Facebook Style Status display
		Public Property Note() As String
			Get
				Return m_Note
			End Get
			Set(ByVal value As String)
				m_Note = value
			End Set
		End Property

		Public Property FeatureStatus() As Common.Enums.Claims.ClaimFeatureStatus
			Get
				Return m_FeatureStatus
			End Get
			Set(ByVal value As Common.Enums.Claims.ClaimFeatureStatus)
				m_FeatureStatus = value
			End Set
		End Property

		Public Property UpdatedClaimantVehicle() As Common.Objects.Claims.ClaimControl.ClaimControlVehicle
			Get
				Return m_UpdatedClaimantVehicle
			End Get
			Set(ByVal value As Common.Objects.Claims.ClaimControl.ClaimControlVehicle)
				m_UpdatedClaimantVehicle = value
			End Set
		End Property

		''' <summary>
		''' Get/Set Reload to implement a [Reload Claim] action from the server to clear
		''' any changes locally in preparation for reloading, and prevent any saving.
		''' </summary>
		Public Property Reload() As Boolean
			Get
				Return m_Reload
			End Get
			Set(ByVal value As Boolean)
				m_Reload = value
			End Set
		End Property

		''' <summary>
		''' A blank Note is sent as absent and set back to String.Empty after writing, so
		''' whitespace-only text is lost on the sender as well.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Note) Then
				m_Note = Nothing
			End If
		End Sub

		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Note Is Nothing Then
				m_Note = String.Empty
			End If
		End Sub

		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' A missing Note reads as String.Empty.
			If m_Note Is Nothing Then
				m_Note = String.Empty
			End If
		End Sub

	End Class
End Namespace
