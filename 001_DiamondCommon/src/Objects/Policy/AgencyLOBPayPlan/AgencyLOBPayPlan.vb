Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.AgencyLOBPayPlan

	''' <summary>
	''' This class represents agency_lineofbusiness_payplan table in diamond.
	''' </summary>
	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<IdField()> _
	Public Class AgencyLOBPayPlan
		Inherits InsObject

		''' <summary>
		''' Constructor
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Int32 and Integer are the same type, so an unset id reads 0.
		''' </summary>
		<DataMember(Name:="PayPlanId")> _
		Protected m_PayPlanId As Int32
		''' <summary>Property to store the pay plan id.</summary>
		Public Property PayPlanId() As Int32
			Get
				Return (m_PayPlanId)
			End Get
			Set(ByVal Value As Int32)
				' Writing m_PayPlanId directly from a subclass skips the SetFieldValue call this
				' setter makes.
				SetFieldValue(m_PayPlanId, Value, "PayPlanId")
			End Set
		End Property

		<DataMember(Name:="PayPlanDescription")> _
		Protected m_PayPlanDescription As String
		''' <summary>Property to store the pay plan description.</summary>
		Public Property PayPlanDescription() As String
			Get
				Return (m_PayPlanDescription)
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_PayPlanDescription, Value, "PayPlanDescription")
			End Set
		End Property

	End Class
End Namespace
