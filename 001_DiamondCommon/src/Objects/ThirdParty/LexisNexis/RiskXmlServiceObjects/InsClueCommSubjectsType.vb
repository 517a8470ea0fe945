' Lists the subjects of a search as three arrays: businesses, individuals and drivers. Each array
' is serialized as a wrapper named after its property, with Business, Individual or Driver
' children built from the matching search types. Each setter replaces its array, then raises
' PropertyChanged.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), SerializableAttribute(), _
	 DebuggerStepThroughAttribute(), DesignerCategoryAttribute("code"), _
	 XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
	Public Class InsClueCommSubjectsType
		Inherits Object
		Implements INotifyPropertyChanged

		Private businessesField() As InsClueCommBusinessType

		Private individualsField() As InsClueCommIndividualType

		Private driversField() As InsClueCommDriverSearchType

		''' <summary>
		''' None of the three arrays carries an Order. Giving any one of them an Order would require
		''' all three to have one.
		''' </summary>
		<XmlArrayItem("Business", IsNullable:=false)> _
		Public Property Businesses() As InsClueCommBusinessType()
			Get
				Return Me.businessesField
			End Get
			Set
				Me.businessesField = value
				Me.RaisePropertyChanged("Businesses")
			End Set
		End Property

		<XmlArrayItem("Individual", IsNullable:=false)> _
		Public Property Individuals() As InsClueCommIndividualType()
			Get
				Return Me.individualsField
			End Get
			Set
				Me.individualsField = value
				Me.RaisePropertyChanged("Individuals")
			End Set
		End Property

		<XmlArrayItem("Driver", IsNullable:=false)> _
		Public Property Drivers() As InsClueCommDriverSearchType()
			Get
				Return Me.driversField
			End Get
			Set
				' An empty Drivers array still writes an empty wrapper element, while Nothing
				' leaves the wrapper out. Nothing entries inside the array are dropped.
				Me.driversField = value
				Me.RaisePropertyChanged("Drivers")
			End Set
		End Property

		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End Sub

	End Class

End Namespace
