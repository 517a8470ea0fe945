' Carries the search keys for one driver: a Name, a birth date, and a driver license number and
' state. No element here carries an Order, so adding one to any property means adding one to all
' of them. Each setter raises PropertyChanged after storing.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), SerializableAttribute(), _
	 DebuggerStepThroughAttribute(), DesignerCategoryAttribute("code"), _
	 XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
	Public Class InsClueCommDriverSearchType
		Inherits Object
		Implements INotifyPropertyChanged

		Private nameField As Name

		''' <summary>
		''' Being a Date, this field is never Nothing. Until it is set it holds Date.MinValue, and
		''' that value is still written as an element in xs:dateTime form.
		''' </summary>
		Private birthdateField As Date

		Private driverLicenseNumberField As String

		Private driverLicenseStateField As String

		Public Property Name() As Name
			Get
				Return Me.nameField
			End Get
			Set
				' Only the reference is stored. Later edits made inside the Name object raise no
				' notice from this class.
				Me.nameField = value
				Me.RaisePropertyChanged("Name")
			End Set
		End Property

		Public Property Birthdate() As Date
			Get
				Return Me.birthdateField
			End Get
			Set
				Me.birthdateField = value
				Me.RaisePropertyChanged("Birthdate")
			End Set
		End Property

		Public Property DriverLicenseNumber() As String
			Get
				Return Me.driverLicenseNumberField
			End Get
			Set
				Me.driverLicenseNumberField = value
				Me.RaisePropertyChanged("DriverLicenseNumber")
			End Set
		End Property

		Public Property DriverLicenseState() As String
			Get
				Return Me.driverLicenseStateField
			End Get
			Set
				Me.driverLicenseStateField = value
				Me.RaisePropertyChanged("DriverLicenseState")
			End Set
		End Property

		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End Sub

	End Class

End Namespace
