' Defines the messages that look up a policy promotion by its code string. The request sends the
' code and the response returns one PolicyPromo. Request and Response bind the data classes to the
' generic base message types, and the response's lazy getter never returns Nothing.
Imports System.Runtime.Serialization

Namespace PolicyService.LookupPolicyPromo

#Region "Request"

	<Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class RequestData
		Inherits RequestDataBase

		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="PromoCodeString", EmitDefaultValue:=False)>
		Private m_PromoCodeString As String
		Public Property PromoCodeString() As String
			Get
				Return Me.m_PromoCodeString
			End Get
			Set
				Me.m_PromoCodeString = value
			End Set
		End Property

	End Class

#End Region

#Region "Response"

	' Handle NLT - Don't wipe out PolicyPromo in LookupPolicyPromo response.
	<DataContract(), KnownType(GetType(Common.Objects.Policy.PolicyPromo))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The element is named LookupPolicyPromo on the wire, not PolicyPromo, so changing this
		''' Name changes the element that peers must match. A Nothing field is omitted.
		''' </summary>
		<DataMember(Name:="LookupPolicyPromo", EmitDefaultValue:=False)>
		Private m_PolicyPromo As Common.Objects.Policy.PolicyPromo
		Public Property PolicyPromo() As Common.Objects.Policy.PolicyPromo
			Get
				If Me.m_PolicyPromo Is Nothing Then Me.m_PolicyPromo = New Common.Objects.Policy.PolicyPromo
				Return Me.m_PolicyPromo
			End Get
			Set
				Me.m_PolicyPromo = value
			End Set
		End Property

		''' <summary>
		''' These callbacks run around each write and read but change nothing, so the promo is sent
		''' and received exactly as it is held.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class

#End Region

#Region "Request"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="LookupPolicyPromo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

#End Region

#Region "Response"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="LookupPolicyPromo.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

#End Region

End Namespace
