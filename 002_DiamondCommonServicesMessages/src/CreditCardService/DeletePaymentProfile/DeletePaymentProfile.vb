' Defines the DeletePaymentProfile message pair. Each request and response value sits in a private
' field that is the real data member behind a plain public property, so the wire name comes from
' each Name argument. Request and Response bind the data types to the generic message bases under
' fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CreditCardService.DeletePaymentProfile
	''' <summary>
	''' RequestData for DeletePaymentProfile
	''' </summary>
	<DataContract>
	Public Class RequestData
        Inherits RequestDataBase

        Public Property CustomerProfileId As String
            Get
                Return m_CustomerProfileId
            End Get
            Set(value As String)
                m_CustomerProfileId = value
            End Set
        End Property
        ''' <summary>
        ''' The wire name is fixed by Name; renaming the field or the property leaves the contract
        ''' as it is, but changing Name breaks existing callers. A Nothing id is left out.
        ''' </summary>
        <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)>
        Private m_CustomerProfileId As String

        Public Property PaymentProfileId As String
			Get
				Return m_PaymentProfileId
			End Get
			Set(value As String)
				m_PaymentProfileId = value
			End Set
		End Property
		<DataMember(Name:="PaymentProfileId", EmitDefaultValue:=False)>
		Private m_PaymentProfileId As String

        Public Property IsDefaultPaymentProfile As Boolean
            Get
                Return m_IsDefaultPaymentProfile
            End Get
            Set(value As Boolean)
                m_IsDefaultPaymentProfile = value
            End Set
        End Property
        ''' <summary>
        ''' False is the default, so it is never written and a missing element reads as False;
        ''' setting True emits it, setting False sends nothing.
        ''' </summary>
        <DataMember(Name:="IsDefaultPaymentProfile", EmitDefaultValue:=False)>
        Private m_IsDefaultPaymentProfile As Boolean

        Public Property ClientId As Integer
            Get
                Return m_ClientId
            End Get
            Set(value As Integer)
                m_ClientId = value
            End Set
        End Property
        ''' <summary>
        ''' A ClientId of 0 is omitted and read back as 0, so 0 cannot be told apart from never set.
        ''' </summary>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Private m_ClientId As Integer

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        ''' <summary>
        ''' The serializer calls these before writing, after writing and after reading an instance;
        ''' their bodies are empty, so the payload is just the members above.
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
	''' ResponseData for DeletePaymentProfile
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
		''' Only True is sent; a failed delete and a response whose Success was never set both
		''' arrive as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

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
	''' Request for DeletePaymentProfile
	''' </summary>
	<MessageContract(WrapperName:="DeletePaymentProfile.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	''' <summary>
	''' Response for DeletePaymentProfile
	''' </summary>
	<MessageContract(WrapperName:="DeletePaymentProfile.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
