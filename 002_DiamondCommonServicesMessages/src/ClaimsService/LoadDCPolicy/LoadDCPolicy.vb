' Contracts for loading a policy by policy number and loss date, returning a DCPolicy object. The
' response registers DCLookupResult as a known type for the serializer. The three serialization
' callbacks are present but do nothing.
Imports Diamond.Common.Objects.Claims.DC
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadDCPolicy
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The field starts as an empty string, so an unset number is still written as an empty
		''' element. Only an explicit Nothing is omitted.
		''' </summary>
		<DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
		Private m_PolicyNumber As String = String.Empty
		''' <summary>
		''' A Date left unset holds the type default, Date.MinValue, and is therefore not
		''' serialized.
		''' </summary>
		<DataMember(Name:="LossDate", EmitDefaultValue:=False)>
		Private m_LossDate As Date

		Public Sub New()

		End Sub

		Public Property PolicyNumber() As String
			Get
				Return m_PolicyNumber
			End Get
			Set(ByVal value As String)
				m_PolicyNumber = value
			End Set
		End Property

		Public Property LossDate() As Date
			Get
				Return m_LossDate
			End Get
			Set(ByVal value As Date)
				m_LossDate = value
			End Set
		End Property
	End Class


	<DataContract()> _
	<KnownType(GetType(DCLookupResult))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Policy", EmitDefaultValue:=False)>
		Private m_Policy As DCPolicy

		Public Sub New()

		End Sub

		Public Property Policy() As DCPolicy
			Get
				Return m_Policy
			End Get
			Set(ByVal value As DCPolicy)
				m_Policy = value
			End Set
		End Property

		''' <summary>
		''' These callbacks run at each serialization stage but change nothing.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			'Do Nothing
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			'Do Nothing
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			'Do Nothing
		End Sub

	End Class

	<MessageContract(WrapperName:="LoadDCPolicy.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadDCPolicy.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
