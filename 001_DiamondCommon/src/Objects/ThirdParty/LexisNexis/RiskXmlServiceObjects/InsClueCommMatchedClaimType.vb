' Holds one matched claim: its claim and policy identifiers, the claim date, and a business or
' individual party typed with address details. Elements are ordered 0 through 5. The two party
' properties are independent, so an instance may carry either, both or neither, depending on the
' XML read. Each setter stores its value, then raises PropertyChanged with its name.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), SerializableAttribute(), _
	 DebuggerStepThroughAttribute(), DesignerCategoryAttribute("code"), _
	 XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
	Public Class InsClueCommMatchedClaimType
		Inherits Object
		Implements INotifyPropertyChanged

		Private claimNumberField As String

		''' <summary>
		''' A Date field defaults to Date.MinValue. Nothing here suppresses it, so ClaimDate is
		''' always written, even when it was never set.
		''' </summary>
		Private claimDateField As Date

		Private policyNumberField As String

		Private policyTypeField As String

		''' <summary>
		''' Nothing in this class keeps only one of Business and Individual filled. Callers must
		''' check each for Nothing before reading it.
		''' </summary>
		Private businessField As InsClueCommBusinessAddressType

		Private individualField As InsClueCommIndividualAddressType

		<XmlElement(Order:=0)> _
		Public Property ClaimNumber() As String
			Get
				Return Me.claimNumberField
			End Get
			Set
				Me.claimNumberField = value
				Me.RaisePropertyChanged("ClaimNumber")
			End Set
		End Property

		<XmlElement(Order:=1)> _
		Public Property ClaimDate() As Date
			Get
				Return Me.claimDateField
			End Get
			Set
				Me.claimDateField = value
				Me.RaisePropertyChanged("ClaimDate")
			End Set
		End Property

		<XmlElement(Order:=2)> _
		Public Property PolicyNumber() As String
			Get
				Return Me.policyNumberField
			End Get
			Set
				Me.policyNumberField = value
				Me.RaisePropertyChanged("PolicyNumber")
			End Set
		End Property

		<XmlElement(Order:=3)> _
		Public Property PolicyType() As String
			Get
				Return Me.policyTypeField
			End Get
			Set
				Me.policyTypeField = value
				Me.RaisePropertyChanged("PolicyType")
			End Set
		End Property

		<XmlElement(Order:=4)> _
		Public Property Business() As InsClueCommBusinessAddressType
			Get
				Return Me.businessField
			End Get
			Set
				Me.businessField = value
				Me.RaisePropertyChanged("Business")
			End Set
		End Property

		''' <summary>
		''' At Order 5, Individual follows Business, so the XML lists the business party first when
		''' both are present.
		''' </summary>
		<XmlElement(Order:=5)> _
		Public Property Individual() As InsClueCommIndividualAddressType
			Get
				Return Me.individualField
			End Get
			Set
				Me.individualField = value
				Me.RaisePropertyChanged("Individual")
			End Set
		End Property

		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End Sub

	End Class

End Namespace
