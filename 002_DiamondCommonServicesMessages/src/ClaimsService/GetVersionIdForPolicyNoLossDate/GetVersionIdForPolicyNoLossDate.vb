' Defines the message pair that asks for the version id for a policy number and loss date,
' together with a LossTimeGiven flag. RequestData travels in Request and normalizes its policy
' number around serialization. Response returns the version id in ResponseData.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.GetVersionIdForPolicyNoLossDate

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)> Private m_LossDate As DateTime
		''' <summary>
		''' False is the default, so the flag is sent only when True and otherwise arrives as False.
		''' </summary>
		<DataMember(Name:="LossTimeGiven", EmitDefaultValue:=False)> Private m_LossTimeGiven As Boolean

		Public Property PolicyNumber() As String
			Get
				Return m_PolicyNumber
			End Get
			Set(Value As String)
				m_PolicyNumber = Value
			End Set
		End Property

		Public Property LossDate() As DateTime
			Get
				Return m_LossDate
			End Get
			Set(Value As DateTime)
				m_LossDate = Value
			End Set
        End Property

        Public Property LossTimeGiven() As Boolean
            Get
                Return m_LossTimeGiven
            End Get
            Set(value As Boolean)
                m_LossTimeGiven = value
            End Set
        End Property

		''' <summary>
		''' An empty or whitespace policy number becomes Nothing before writing, so the member is
		''' omitted from the message.
		''' </summary>
		<OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        End Sub

		''' <summary>
		''' Afterwards Nothing is replaced by String.Empty, so a whitespace value such as two spaces
		''' comes back as an empty string.
		''' </summary>
		<OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

		''' <summary>
		''' A receiver gets String.Empty instead of Nothing when the policy number was omitted.
		''' </summary>
		<OnDeserialized> Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

    End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Integer

		Public Property VersionId() As Integer
			Get
				Return m_VersionId
			End Get
			Set(Value As Integer)
				m_VersionId = Value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="GetVersionIdForPolicyNoLossDate.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)


	End Class

	<MessageContract(WrapperName:="GetVersionIdForPolicyNoLossDate.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
