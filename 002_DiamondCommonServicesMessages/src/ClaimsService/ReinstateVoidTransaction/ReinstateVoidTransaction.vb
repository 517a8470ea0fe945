' Defines the ReinstateVoidTransaction message: the request carries save parameters, the claim,
' claimant, feature and transaction numbers, and a transaction status, and the response carries a
' Success flag. The getter creates the parameters object on demand, so callers can fill it without
' constructing one. Request and Response wrap these data types in the shared message bases.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService.ReinstateVoidTransaction

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Stays Nothing, and is omitted on the wire, until the property getter or setter is used.
		''' </summary>
		<DataMember(Name:="SaveTransactionParameters", EmitDefaultValue:=False)>
		Private m_SaveTransactionParameters As SaveTransactionParameters

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
		Private m_ClaimControlId As Int32

		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
		Private m_ClaimantNum As Int32

		<DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
		Private m_ClaimFeatureNum As Int32

		<DataMember(Name:="TransactionNum", EmitDefaultValue:=False)>
		Private m_TransactionNum As Int32

		''' <summary>
		''' Starts at Unknown only for instances built with New; the data contract serializer runs
		''' no field initializers, so a deserialized instance holds the received value or, if the
		''' element was omitted, the enum's zero value.
		''' </summary>
		<DataMember(Name:="ClaimTransactionStatus", EmitDefaultValue:=False)>
		Private m_ClaimTransactionStatus As ClaimTransactionStatus = ClaimTransactionStatus.Unknown

		''' <summary>
		''' Reading the property creates an empty parameters object when none is held, so even a
		''' read-only access makes it non-null and causes it to be serialized. Setting Nothing is
		''' allowed, and the next read then creates a fresh one.
		''' </summary>
		Public Property SaveTransactionParameters As SaveTransactionParameters
			Get
				If m_SaveTransactionParameters Is Nothing Then
					m_SaveTransactionParameters = New SaveTransactionParameters()
				End If
				Return m_SaveTransactionParameters
			End Get
			Set(value As SaveTransactionParameters)
				m_SaveTransactionParameters = value
			End Set
		End Property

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

		''' <summary>
		''' A False result is omitted and read back as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

	End Class

  ''' <summary>
  ''' The Request Class for the Service.  It constains the Request and Response Data Object
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="ReinstateVoidTransaction.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  ''' <summary>
  ''' The Response class for the <see cref="ReinstateVoidTransaction.Request">ReinstateVoidTransaction.Request</see>.  
  ''' This class has the ResponseData which has the details.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="ReinstateVoidTransaction.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
