' Pairs a person's Name with a phone string as two ordered XML elements for an individual search
' subject. PropertyChanged is raised after each assignment.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), SerializableAttribute(), _
	 DebuggerStepThroughAttribute(), DesignerCategoryAttribute("code"), _
	 XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
	Public Class InsClueCommIndividualType
		Inherits Object
		Implements INotifyPropertyChanged

		Private nameField As Name

		Private phoneField As String

		''' <summary>
		''' Orders 0 and 1 put Name before Phone in the XML. If either member keeps an Order, both
		''' must.
		''' </summary>
		<XmlElement(Order:=0)> _
		Public Property Name() As Name
			Get
				Return Me.nameField
			End Get
			Set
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
				' A Nothing phone is stored as is and leaves the Phone element out of the written
				' XML.
				Me.phoneField = value
				Me.RaisePropertyChanged("Phone")
			End Set
		End Property

		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End Sub

	End Class

End Namespace
