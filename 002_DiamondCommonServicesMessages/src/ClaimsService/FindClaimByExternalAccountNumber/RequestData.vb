' Carries the external account number and a bifurcated-claims flag for a claim lookup.
' Serialization callbacks keep a blank account number off the wire, and the field holds an empty
' string instead of Nothing once each serialization or deserialization pass finishes.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Namespace ClaimsService.FindClaimByExternalAccountNumber
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Populates the External account number
		''' </summary>
		<DataMember(Name:="ExternalAccountNumber", EmitDefaultValue:=False)>
		Private m_ExternalAccountNumber As String

		''' <summary>
		''' Get or Sets the ExternalAccountNumber (Policy #)
		''' </summary>
		Public Property ExternalAccountNumber() As String
			Get
				Return m_ExternalAccountNumber
			End Get
			Set(ByVal value As String)
				m_ExternalAccountNumber = value
			End Set
		End Property

		''' <summary>
		''' Determines if we should Include Bifurcated Claims in the Search, Default to False
		''' </summary>
		<DataMember(Name:="IncludeBifurcatedClaims", EmitDefaultValue:=False)>
		Private m_IncludeBifurcatedClaims As Boolean
		Public Property IncludeBifurcatedClaims() As Boolean
			Get
				Return m_IncludeBifurcatedClaims
			End Get
			Set(ByVal value As Boolean)
				m_IncludeBifurcatedClaims = value
			End Set
		End Property

		''' <summary>
		''' Runs just before serialization. A blank or whitespace value such as "   " becomes
		''' Nothing, so EmitDefaultValue drops the element.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_ExternalAccountNumber) Then m_ExternalAccountNumber = Nothing
		End Sub

		''' <summary>
		''' Runs after serialization and puts back an empty string. Without it, the sender's object
		''' would keep the Nothing set by the previous step.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_ExternalAccountNumber Is Nothing Then m_ExternalAccountNumber = String.Empty
		End Sub

		''' <summary>
		''' A message that omitted the element deserializes as Nothing, and this turns it into an
		''' empty string. A round trip of "   " therefore arrives as "".
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_ExternalAccountNumber Is Nothing Then m_ExternalAccountNumber = String.Empty
		End Sub
	End Class

End Namespace
