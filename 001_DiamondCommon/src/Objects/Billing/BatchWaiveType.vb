' Bundles four independent Boolean switches (Premium, Schg, Refund and Mchg) into one serializable
' object. Each is read from its field and written through the inherited SetFieldValue with its
' wire name and True.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes

Namespace Objects.Billing
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class BatchWaiveType
		Inherits InsObject

#Region " Property Declarations"
		''' <summary>
		''' All four flags default to False, and EmitDefaultValue:=False drops them while False, so
		''' only switched-on flags appear in the payload. None of them carries a DataField name.
		''' </summary>
		<DataMember(Name:="Premium", EmitDefaultValue:=False)> Protected m_Premium As Boolean
		<DataMember(Name:="Schg", EmitDefaultValue:=False)> Protected m_Schg As Boolean
		<DataMember(Name:="Refund", EmitDefaultValue:=False)> Protected m_Refund As Boolean
		<DataMember(Name:="Mchg", EmitDefaultValue:=False)> Protected m_Mchg As Boolean
#End Region

		Public Property Premium() As Boolean
			Get
				Return m_Premium
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(m_Premium, value, "Premium", True)
			End Set
		End Property
		Public Property Schg() As Boolean
			Get
				Return m_Schg
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(m_Schg, value, "Schg", True)
			End Set
		End Property
		Public Property Refund() As Boolean
			Get
				Return m_Refund
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(m_Refund, value, "Refund", True)
			End Set
		End Property
		Public Property Mchg() As Boolean
			Get
				Return m_Mchg
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(m_Mchg, value, "Mchg", True)
			End Set
		End Property
	End Class
End Namespace
