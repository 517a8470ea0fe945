' Holds a single line-of-business code for the rule-plan XML schema as one ordered element. It
' raises PropertyChanged each time the code is assigned.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	''' <summary>
	''' XmlTypeAttribute places this type in the rule-plan namespace, so the element binds only when
	''' a document uses that namespace.
	''' </summary>
	<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), SerializableAttribute(), _
	 DebuggerStepThroughAttribute(), DesignerCategoryAttribute("code"), _
	 XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
	Public Class InsClueCommAdditionalLOBType
		Inherits Object
		Implements INotifyPropertyChanged

		Private lineofBusinessCodeField As String

		<XmlElement(Order:=0)> _
		Public Property LineofBusinessCode() As String
			Get
				Return Me.lineofBusinessCodeField
			End Get
			Set
				' The event fires after the store on every assignment, even when the value is
				' unchanged. A Nothing code is kept as is, and XmlSerializer then leaves the
				' element out.
				Me.lineofBusinessCodeField = value
				Me.RaisePropertyChanged("LineofBusinessCode")
			End Set
		End Property

		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End Sub

	End Class

End Namespace
