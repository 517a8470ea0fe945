' Request payload for LoadTransactionTypes: claim control, claimant, feature and transaction
' number keys, a transaction category id, and NewTransaction and Adjust flags, each stored with a
' direct setter.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadTransactionTypes
<DataContract>
Public Class RequestData
    Inherits RequestDataBase

	''' <summary>
	''' Every member has emitDefaultValue false, so 0 keys and False flags are left out of the
	''' message and deserialize to those same defaults.
	''' </summary>
	<DataMember(Name:="ClaimControlId", emitDefaultValue:=false)> 
	Private m_ClaimControlId As Integer

	Public Property ClaimControlId() As Integer
		Get
			Return m_ClaimControlId
		End Get
		Set(value As Integer)
			m_ClaimControlId = value
		End Set
	End Property

	<DataMember(Name:="ClaimantNum", emitDefaultValue:=false)> 
	Private m_ClaimantNum As Integer

	Public Property ClaimantNum() As Integer
		Get
			Return m_ClaimantNum
		End Get
		Set(value As Integer)
			m_ClaimantNum = value
		End Set
	End Property

	<DataMember(Name:="ClaimFeatureNum", emitDefaultValue:=false)> 
	Private m_ClaimFeatureNum As Integer

	Public Property ClaimFeatureNum() As Integer
		Get
			Return m_ClaimFeatureNum
		End Get
		Set(value As Integer)
			m_ClaimFeatureNum = value
		End Set
	End Property

	''' <summary>
	''' The LoadTransaction request names its member TransactionNum while this one uses
	''' ClaimTransactionNum; each wire name must match what its own operation's clients send.
	''' </summary>
	<DataMember(Name:="ClaimTransactionNum", emitDefaultValue:=false)> 
	Private m_ClaimTransactionNum As Integer

	Public Property ClaimTransactionNum() As Integer
		Get
			Return m_ClaimTransactionNum
		End Get
		Set(value As Integer)
			m_ClaimTransactionNum = value
		End Set
	End Property

	<DataMember(Name:="ClaimTransactionCategoryId", emitDefaultValue:=false)> 
	Private m_ClaimTransactionCategoryId As Integer

	Public Property ClaimTransactionCategoryId() As Integer
		Get
			Return m_ClaimTransactionCategoryId
		End Get
		Set(value As Integer)
			m_ClaimTransactionCategoryId = value
		End Set
	End Property

	<DataMember(Name:="NewTransaction", emitDefaultValue:=false)> 
	Private m_NewTransaction As Boolean

	Public Property NewTransaction() As Boolean
		Get
			Return m_NewTransaction
		End Get
		Set(value As Boolean)
			m_NewTransaction = value
		End Set
	End Property

	''' <summary>
	''' Like NewTransaction, Adjust is sent only when True.
	''' </summary>
	<DataMember(Name:="Adjust", emitDefaultValue:=false)> 
	Private m_Adjust As Boolean

	Public Property Adjust() As Boolean
		Get
			Return m_Adjust
		End Get
		Set(value As Boolean)
			m_Adjust = value
		End Set
	End Property


End Class
End Namespace
