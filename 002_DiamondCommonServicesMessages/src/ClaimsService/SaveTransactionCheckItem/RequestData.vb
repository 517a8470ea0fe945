Imports System.Runtime.Serialization

Namespace ClaimsService.SaveTransactionCheckItem
	''' <summary>
	''' Keys that locate the transaction. Each is left off the wire when it is 0 and read back as 0,
	''' so a 0 key is indistinguishable from an unset one.
	''' </summary>
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer

		<DataMember(Name:="ClaimantNumber", EmitDefaultValue:=False)> Private m_ClaimantNumber As Integer

		<DataMember(Name:="FeatureNumber", EmitDefaultValue:=False)> Private m_FeatureNumber As Integer

		<DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> Private m_ClaimTransactionNum As Integer

		''' <summary>
		''' A CheckItemId of 0 is sent as absent as well.
		''' </summary>
		<DataMember(Name:="CheckItemId", EmitDefaultValue:=False)> Private m_CheckItemId As Integer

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
		''' Gets or sets the ClaimantNumber value.
		''' </summary>
		Public Property ClaimantNumber() As Integer
			Get
				Return m_ClaimantNumber
			End Get
			Set(ByVal value As Integer)
				m_ClaimantNumber = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the FeatureNumber value.
		''' </summary>
		Public Property FeatureNumber() As Integer
			Get
				Return m_FeatureNumber
			End Get
			Set(ByVal value As Integer)
				m_FeatureNumber = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the ClaimTransactionNum value.
		''' </summary>
		Public Property ClaimTransactionNum() As Integer
			Get
				Return m_ClaimTransactionNum
			End Get
			Set(ByVal value As Integer)
				m_ClaimTransactionNum = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the CheckItemId value.
		''' </summary>
		Public Property CheckItemId() As Integer
			Get
				Return m_CheckItemId
			End Get
			Set(ByVal value As Integer)
				m_CheckItemId = value
			End Set
		End Property

	End Class
End Namespace
