' Supplies a key-and-display-text row for a reinsurance company or broker, filled from the vntKey,
' vntText and companyType columns. Setters route through SetFieldValue. The callbacks send a blank
' DisplayName as an omitted member while keeping String.Empty in memory after each serialization
' pass.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
	<Serializable()>
	<DataContract(Name:="ReinsurerBrokerName", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class ReinsurerBrokerName
		Inherits InsObject

#Region " Properties "


		<DataField("vntKey")>
		<DataMember(Name:="ReinsuranceCompanyBrokerId", EmitDefaultValue:=False)>
		Protected m_ReinsuranceCompanyBrokerId As Integer
		Public Property ReinsuranceCompanyBrokerId As Integer
			Get
				Return m_ReinsuranceCompanyBrokerId
			End Get
			Set
				SetFieldValue(m_ReinsuranceCompanyBrokerId, Value, "ReinsuranceCompanyBrokerId", True)
			End Set
		End Property

		<DataField("vntText")>
		<DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
		Protected m_DisplayName As String
		Public Property DisplayName As String
			Get
				Return m_DisplayName
			End Get
			Set
				SetFieldValue(m_DisplayName, Value, "DisplayName", True)
			End Set
		End Property

		''' <summary>
		''' Typed Integer, whereas ReinsuranceCompanyBroker stores the same contract member as a
		''' Byte, so a value above 255 read here cannot be assigned there without a conversion that
		''' overflows.
		''' </summary>
		<DataField("companyType")>
		<DataMember(Name:="ReinsuranceCompanyTypeId", EmitDefaultValue:=False)>
		Protected m_ReinsuranceCompanyTypeId As Integer
		Public Property ReinsuranceCompanyTypeId As Integer
			Get
				Return m_ReinsuranceCompanyTypeId
			End Get
			Set
				SetFieldValue(m_ReinsuranceCompanyTypeId, Value, "ReinsuranceCompanyTypeId", True)
			End Set
		End Property

#End Region

#Region " OnSerialization / OnDeserialization methods "

		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)

			' Whitespace-only text becomes Nothing and is left out of the output.
			If (String.IsNullOrWhiteSpace(m_DisplayName)) Then
				m_DisplayName = Nothing
			End If

		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)

			If (m_DisplayName Is Nothing) Then
				m_DisplayName = String.Empty
			End If

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

			' An omitted DisplayName arrives as Nothing and is set to String.Empty.
			If (m_DisplayName Is Nothing) Then
				m_DisplayName = String.Empty
			End If

		End Sub

#End Region

	End Class

End Namespace
