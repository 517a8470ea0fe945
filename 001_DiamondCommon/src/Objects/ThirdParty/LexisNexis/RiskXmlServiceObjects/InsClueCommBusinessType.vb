' Describes a business search subject as seven string elements: a name, a phone and several
' identifier strings. The Order values 0 through 6 fix the sequence in which XmlSerializer writes
' and expects these elements. Each setter stores its value and then raises PropertyChanged with
' its own property name.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), SerializableAttribute(), _
	 DebuggerStepThroughAttribute(), DesignerCategoryAttribute("code"), _
	 XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
	Public Class InsClueCommBusinessType
		Inherits Object
		Implements INotifyPropertyChanged

		Private nameField As String

		Private phoneField As String

		Private taxIDField As String

		Private experianBinField As String

		Private dunsNumberField As String

		Private austinTetraField As String

		Private bDidField As String

		''' <summary>
		''' Every element here carries an Order, so a new property must be given one too.
		''' XmlSerializer rejects a type in which only some members are ordered.
		''' </summary>
		<XmlElement(Order:=0)> _
		Public Property Name() As String
			Get
				Return Me.nameField
			End Get
			Set
				' The name passed to RaisePropertyChanged is a literal string. Renaming the
				' property without updating it leaves listeners hearing the old name.
				Me.nameField = value
				Me.RaisePropertyChanged("Name")
			End Set
		End Property

		<XmlElement(Order:=1)> _
		Public Property Phone() As String
			Get
				Return Me.phoneField
			End Get
			Set
				Me.phoneField = value
				Me.RaisePropertyChanged("Phone")
			End Set
		End Property

		<XmlElement(Order:=2)> _
		Public Property TaxID() As String
			Get
				Return Me.taxIDField
			End Get
			Set
				Me.taxIDField = value
				Me.RaisePropertyChanged("TaxID")
			End Set
		End Property

		<XmlElement(Order:=3)> _
		Public Property ExperianBin() As String
			Get
				Return Me.experianBinField
			End Get
			Set
				Me.experianBinField = value
				Me.RaisePropertyChanged("ExperianBin")
			End Set
		End Property

		<XmlElement(Order:=4)> _
		Public Property DunsNumber() As String
			Get
				Return Me.dunsNumberField
			End Get
			Set
				Me.dunsNumberField = value
				Me.RaisePropertyChanged("DunsNumber")
			End Set
		End Property

		<XmlElement(Order:=5)> _
		Public Property AustinTetra() As String
			Get
				Return Me.austinTetraField
			End Get
			Set
				Me.austinTetraField = value
				Me.RaisePropertyChanged("AustinTetra")
			End Set
		End Property

		''' <summary>
		''' BDid sits last at Order 6. Inserting an element anywhere before it means renumbering, so
		''' the written sequence stays as the schema lists it.
		''' </summary>
		<XmlElement(Order:=6)> _
		Public Property BDid() As String
			Get
				Return Me.bDidField
			End Get
			Set
				Me.bDidField = value
				Me.RaisePropertyChanged("BDid")
			End Set
		End Property

		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

		''' <summary>
		''' RaiseEvent does nothing when there are no subscribers. Protected access lets derived
		''' classes send their own notices through the same event.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End Sub

	End Class

End Namespace
