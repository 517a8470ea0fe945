' Defines the SetDefaultToken message pair. The request names the client, policy, policy image,
' customer profile and a default payment profile id, and the response returns a success flag and a
' print GUID string. Every value sits in a private field marked as the data member, with its wire
' name given by Name, behind a plain public property.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CreditCardService.SetDefaultToken
	''' <summary>
	''' RequestData for SetDefaultToken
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
		''' <summary>
		''' Integer ids of 0 are not written and are read back as 0; for example, PolicyId 0 with
		''' PolicyImageNum 3 sends only PolicyImageNum.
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

		Public Property DefaultPaymentProfileId As String
			Get
				Return m_DefaultPaymentProfileId
			End Get
			Set(value As String)
				m_DefaultPaymentProfileId = value
			End Set
		End Property
		''' <summary>
		''' The field is omitted when Nothing, but an empty string is still sent, so the reader can
		''' tell empty from unset.
		''' </summary>
		<DataMember(Name:="DefaultPaymentProfileId", EmitDefaultValue:=False)>
		Private m_DefaultPaymentProfileId As String

		''' <summary>
		''' These serializer callbacks run around each write and after each read; they are empty, so
		''' they change nothing.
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
	''' ResponseData for SetDefaultToken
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
		''' Success is only written when True, so a missing element and an explicit False arrive the
		''' same way.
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
	''' Request for SetDefaultToken
	''' </summary>
	<MessageContract(WrapperName:="SetDefaultToken.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	''' <summary>
	''' Response for SetDefaultToken
	''' </summary>
	<MessageContract(WrapperName:="SetDefaultToken.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
