' Groups three optional lists of AddressType for the rule-plan schema: primary, mailing and former
' addresses. Each list is serialized as a wrapper element named after its property, with one child
' per address. Every setter replaces the whole array and then raises PropertyChanged with that
' property's name.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), SerializableAttribute(), _
	 DebuggerStepThroughAttribute(), DesignerCategoryAttribute("code"), _
	 XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
	Public Class InsClueCommAddressesType
		Inherits Object
		Implements INotifyPropertyChanged

		Private primaryAddressesField() As AddressType

		Private mailingAddressesField() As AddressType

		Private formerAddressesField() As AddressType

		''' <summary>
		''' With IsNullable false, a Nothing entry inside the array is skipped rather than written
		''' as nil. A Nothing array omits the PrimaryAddresses wrapper entirely, while an empty
		''' array writes it with no children.
		''' </summary>
		<XmlArrayItem("PrimaryAddress", IsNullable:=false)> _
		Public Property PrimaryAddresses() As AddressType()
			Get
				Return Me.primaryAddressesField
			End Get
			Set
				' Only reassigning the array raises the event. Changing an element in place sends
				' no notice to listeners.
				Me.primaryAddressesField = value
				Me.RaisePropertyChanged("PrimaryAddresses")
			End Set
		End Property

		<XmlArrayItem("MailingAddress", IsNullable:=false)> _
		Public Property MailingAddresses() As AddressType()
			Get
				Return Me.mailingAddressesField
			End Get
			Set
				Me.mailingAddressesField = value
				Me.RaisePropertyChanged("MailingAddresses")
			End Set
		End Property

		<XmlArrayItem("FormerAddress", IsNullable:=false)> _
		Public Property FormerAddresses() As AddressType()
			Get
				Return Me.formerAddressesField
			End Get
			Set
				Me.formerAddressesField = value
				Me.RaisePropertyChanged("FormerAddresses")
			End Set
		End Property

		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End Sub

	End Class

End Namespace
