Imports System.Runtime.Serialization

Namespace ClaimsService.UpdateReissue
	''' <summary>
	''' Keys that name the transaction. Zeros are left off the wire and read back as 0, so 0 means
	''' unset.
	''' </summary>
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Private m_ClaimantNum As Integer
		<DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> Private m_ClaimFeatureNum As Integer
		<DataMember(Name:="TransactionNum", EmitDefaultValue:=False)> Private m_TransactionNum As Integer
		''' <summary>
		''' Reissued travels only when True, and an absent element reads as False.
		''' ClaimTransactionStatus below is likewise omitted when it is 0.
		''' </summary>
		<DataMember(Name:="Reissued", EmitDefaultValue:=False)> Private m_Reissued As Boolean
		'Client passing something in here of the value ClaimTransactionStatus.Open is just an indicator of what approach to take
		'to get to the needed final states FeatureStatus.Open, Deductibles.Reinstate(), ClaimStatus.Open
		<DataMember(Name:="ClaimTransactionStatus", EmitDefaultValue:=False)> Private m_ClaimTransactionStatus As Common.Enums.Claims.ClaimTransactionStatus = 0

		''' <summary>
		''' Gets or sets the ClaimControlId value.
		''' </summary>
		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				m_ClaimControlId = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the ClaimantNum value.
		''' </summary>
		Public Property ClaimantNum() As Integer
			Get
				Return m_ClaimantNum
			End Get
			Set(ByVal value As Integer)
				m_ClaimantNum = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the ClaimFeatureNum value.
		''' </summary>
		Public Property ClaimFeatureNum() As Integer
			Get
				Return m_ClaimFeatureNum
			End Get
			Set(ByVal value As Integer)
				m_ClaimFeatureNum = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the TransactionNum value.
		''' </summary>
		Public Property TransactionNum() As Integer
			Get
				Return m_TransactionNum
			End Get
			Set(ByVal value As Integer)
				m_TransactionNum = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Reissued value.
		''' </summary>
		Public Property Reissued() As Boolean
			Get
				Return m_Reissued
			End Get
			Set(ByVal value As Boolean)
				m_Reissued = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the True when Reissue undo is being requested, false or default for reissue.
		''' </summary>
		Public Property ClaimTransactionStatus() As Diamond.Common.Enums.Claims.ClaimTransactionStatus
			Get
				' Returns 0 when no status was sent, since 0 is never written to the wire.
				Return m_ClaimTransactionStatus
			End Get
			Set(ByVal value As Diamond.Common.Enums.Claims.ClaimTransactionStatus)
				m_ClaimTransactionStatus = value
			End Set
		End Property
	End Class
End Namespace
