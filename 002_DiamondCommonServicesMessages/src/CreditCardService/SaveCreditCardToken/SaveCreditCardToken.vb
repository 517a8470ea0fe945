' Defines the SaveCreditCardToken message pair. The request carries client, customer and new
' payment profile ids, the card type, number, expiry and holder name, and policy, image and
' billing account numbers; the response returns a success flag and a print GUID string. Each value
' is a public property over a private field that is the real data member, so its wire name comes
' from the Name argument. Request and Response bind these data types to the generic message bases
' under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CreditCardService.SaveCreditCardToken
	''' <summary>
	''' RequestData for SaveCreditCardToken
	''' </summary>
	<DataContract>
	Public Class RequestData
		Inherits RequestDataBase

		Public Property ClientId As Integer
			Get
				Return m_ClientId
			End Get
			Set(value As Integer)
				m_ClientId = value
			End Set
		End Property
		''' <summary>
		''' The wire name is set here; renaming the field or the property leaves the contract as it
		''' is, but changing Name does not.
		''' </summary>
		<DataMember(Name:="ClientId", EmitDefaultValue:=False)>
		Private m_ClientId As Integer

        Public Property CustomerProfileId As String
            Get
                Return m_CustomerProfileId
            End Get
            Set(value As String)
                m_CustomerProfileId = value
            End Set
        End Property
        <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)>
        Private m_CustomerProfileId As String

        Public Property NewPaymentProfileId As String
            Get
                Return m_NewPaymentProfileId
            End Get
            Set(value As String)
                m_NewPaymentProfileId = value
            End Set
        End Property
        ''' <summary>
        ''' Strings are omitted only when Nothing; an empty string is still sent and read back as
        ''' empty.
        ''' </summary>
        <DataMember(Name:="NewPaymentProfileId", EmitDefaultValue:=False)>
        Private m_NewPaymentProfileId As String

        Public Property CreditCardTypeId As Integer
			Get
				Return m_CreditCardTypeId
			End Get
			Set(value As Integer)
				m_CreditCardTypeId = value
			End Set
		End Property
		<DataMember(Name:="CreditCardTypeId", EmitDefaultValue:=False)>
		Private m_CreditCardTypeId As Integer

		Public Property CardNumber As String
			Get
				Return m_CardNumber
			End Get
			Set(value As String)
				m_CardNumber = value
			End Set
		End Property
		<DataMember(Name:="CardNumber", EmitDefaultValue:=False)>
		Private m_CardNumber As String

		Public Property ExpirationMonth As Integer
			Get
				Return m_ExpirationMonth
			End Get
			Set(value As Integer)
				m_ExpirationMonth = value
			End Set
		End Property
		''' <summary>
		''' Month and year are plain integers, and the class accepts any value. A 0 is omitted and
		''' read back as 0, so month 7 with year 0 sends only ExpirationMonth.
		''' </summary>
		<DataMember(Name:="ExpirationMonth", EmitDefaultValue:=False)>
		Private m_ExpirationMonth As Integer

		Public Property ExpirationYear As Integer
			Get
				Return m_ExpirationYear
			End Get
			Set(value As Integer)
				m_ExpirationYear = value
			End Set
		End Property
		<DataMember(Name:="ExpirationYear", EmitDefaultValue:=False)>
		Private m_ExpirationYear As Integer

		Public Property CardholderName As String
			Get
				Return m_CardholderName
			End Get
			Set(value As String)
				m_CardholderName = value
			End Set
		End Property
		<DataMember(Name:="CardholderName", EmitDefaultValue:=False)>
		Private m_CardholderName As String

		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set(value As Integer)
				m_PolicyId = value
			End Set
		End Property
		''' <summary>
		''' PolicyId, PolicyImageNum and BillingAccountId follow the same rule: 0 is left out and
		''' arrives as 0.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		Public Property PolicyImageNum As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Integer

		Public Property BillingAccountId As Integer
			Get
				Return m_BillingAccountId
			End Get
			Set(value As Integer)
				m_BillingAccountId = value
			End Set
		End Property
		<DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
		Private m_BillingAccountId As Integer

		''' <summary>
		''' The serializer calls these before writing, after writing and after reading; their bodies
		''' are empty, so they add nothing to the payload.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

	End Class

	''' <summary>
	''' ResponseData for SaveCreditCardToken
	''' </summary>
	<DataContract>
	Public Class ResponseData
		Inherits ResponseDataBase

		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property
		''' <summary>
		''' Only True is written; a response whose Success was never set reads as False, the same as
		''' an explicit False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		Public Property PrintGUID As String
			Get
				Return m_PrintGUID
			End Get
			Set(value As String)
				m_PrintGUID = value
			End Set
		End Property
		''' <summary>
		''' A Nothing PrintGUID is omitted. The value is a string, not a Guid, so its format is not
		''' checked here.
		''' </summary>
		<DataMember(Name:="PrintGUID", EmitDefaultValue:=False)>
		Private m_PrintGUID As String

		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

	End Class

	''' <summary>
	''' Request for SaveCreditCardToken
	''' </summary>
	<MessageContract(WrapperName:="SaveCreditCardToken.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	''' <summary>
	''' Response for SaveCreditCardToken
	''' </summary>
	<MessageContract(WrapperName:="SaveCreditCardToken.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
