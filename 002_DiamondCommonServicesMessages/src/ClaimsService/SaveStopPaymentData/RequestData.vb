Imports System.Runtime.Serialization

Namespace ClaimsService.SaveStopPaymentData
	''' <summary>
	''' Identifies the claim transaction the stop payment belongs to. Each key is left off the wire
	''' when it is 0 and is read back as 0, so a 0 key cannot be told apart from an unset one.
	''' </summary>
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer

		<DataMember(Name:="ClaimantNumber", EmitDefaultValue:=False)> Private m_ClaimantNumber As Integer

		<DataMember(Name:="FeatureNumber", EmitDefaultValue:=False)> Private m_FeatureNumber As Integer

		<DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> Private m_ClaimTransactionNum As Integer

		<DataMember(Name:="StopPaymentData", EmitDefaultValue:=False)> Private m_StopPaymentData As Common.Objects.Claims.ClaimStopPaymentInfo

		''' <summary>
		''' Written to the wire even at the enum's zero value. The Save initializer runs only for
		''' instances built with New. Deserialization does not run field initializers, so the
		''' receiver sees only what the sender wrote.
		''' </summary>
		<DataMember(Name:="SaveAttempt", EmitDefaultValue:=True)> Private m_SaveAttempt As Common.Enums.Claims.SaveAttempt = Diamond.Common.Enums.Claims.SaveAttempt.Save
		
		''' <summary>
		''' 0 means no status was given. It is omitted from the wire and read back as 0.
		''' </summary>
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
		''' Gets or sets the Stop Payment Data value.
		''' </summary>
		Public Property StopPaymentData() As Common.Objects.Claims.ClaimStopPaymentInfo
			Get
				Return m_StopPaymentData
			End Get
			Set(ByVal value As Common.Objects.Claims.ClaimStopPaymentInfo)
				m_StopPaymentData = value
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
		''' Gets or sets the Closing or Cancelling of the Claim Transaction.
		''' </summary>
		Public Property ClaimTransactionStatus() As Diamond.Common.Enums.Claims.ClaimTransactionStatus
			Get
				Return m_ClaimTransactionStatus
			End Get
			Set(ByVal value As Diamond.Common.Enums.Claims.ClaimTransactionStatus)
				m_ClaimTransactionStatus = value
			End Set
		End Property
	End Class
End Namespace
