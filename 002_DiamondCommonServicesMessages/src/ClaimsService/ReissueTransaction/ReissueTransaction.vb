' Defines the ReissueTransaction message: the request identifies a transaction by claim, claimant,
' feature and transaction number and carries a FirstLoad flag and a transaction status, and the
' response returns TransactionData. Request and Response wrap these data types in the shared
' message bases.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService.ReissueTransaction

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A 0 number or a False FirstLoad is left off the wire and arrives as that same default.
		''' </summary>
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
		Private m_ClaimControlId As Int32

		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
		Private m_ClaimantNum As Int32

		<DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
		Private m_ClaimFeatureNum As Int32

		<DataMember(Name:="TransactionNum", EmitDefaultValue:=False)>
		Private m_TransactionNum As Int32

		<DataMember(Name:="FirstLoad", EmitDefaultValue:=False)>
		Private m_FirstLoad As Boolean

		''' <summary>
		''' Unknown applies only to instances built with New; field initializers are not run on
		''' deserialization, so the field takes the received value or, when omitted, the enum's zero
		''' value.
		''' </summary>
		<DataMember(Name:="ClaimTransactionStatus", EmitDefaultValue:=False)>
		Private m_ClaimTransactionStatus As ClaimTransactionStatus = ClaimTransactionStatus.Unknown

		Public Property ClaimControlId As Int32
			Get
				Return m_ClaimControlId
			End Get
			Set(value As Int32)
				m_ClaimControlId = value
			End Set
		End Property

		Public Property ClaimantNum As Int32
			Get
				Return m_ClaimantNum
			End Get
			Set(value As Int32)
				m_ClaimantNum = value
			End Set
		End Property

		Public Property ClaimFeatureNum As Int32
			Get
				Return m_ClaimFeatureNum
			End Get
			Set(value As Int32)
				m_ClaimFeatureNum = value
			End Set
		End Property

		Public Property TransactionNum As Int32
			Get
				Return m_TransactionNum
			End Get
			Set(value As Int32)
				m_TransactionNum = value
			End Set
		End Property

		Public Property FirstLoad As Boolean
			Get
				Return m_FirstLoad
			End Get
			Set(value As Boolean)
				m_FirstLoad = value
			End Set
		End Property

		Public Property ClaimTransactionStatus As ClaimTransactionStatus
			Get
				Return m_ClaimTransactionStatus
			End Get
			Set(value As ClaimTransactionStatus)
				m_ClaimTransactionStatus = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="TransactionData", EmitDefaultValue:=False)>
		Private m_TransactionData As TransactionData

		Public Property TransactionData As TransactionData
			Get
				' Creates an empty TransactionData when none is held, so the getter never returns
				' Nothing. After such a read, the empty object is serialized rather than omitted.
				If m_TransactionData Is Nothing Then
					m_TransactionData = New TransactionData()
				End If
				Return m_TransactionData
			End Get
			Set(value As TransactionData)
				m_TransactionData = value
			End Set
		End Property

	End Class

  ''' <summary>
  ''' The Request Class for the Service.  It constains the Request and Response Data Object
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="ReissueTransaction.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  ''' <summary>
  ''' The Response class for the <see cref="ReissueTransaction.Request">ReissueTransaction.Request</see>.  
  ''' This class has the ResponseData which has the details.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="ReissueTransaction.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
