' Holds one event entry, a Date and a text Description, that XmlSerializer maps to elements in the
' ruleplan namespace through the public properties. Each setter first stores its value and then
' raises PropertyChanged with the property's name, so a listener reading the property inside the
' event sees the new value.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	
	<Serializable>  _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")>  _
	<System.Diagnostics.DebuggerStepThroughAttribute()>  _
	<System.ComponentModel.DesignerCategoryAttribute("code")>  _
	<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class CrimReportEvent
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private dateField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private descriptionField As String
		
		Public Property [Date]() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.dateField
			End Get
			Set
				Me.dateField = value
				Me.RaisePropertyChanged("Date")
			End Set
		End Property
		
		Public Property Description() As String
			Get
				Return Me.descriptionField
			End Get
			Set
				Me.descriptionField = value
				Me.RaisePropertyChanged("Description")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' RaiseEvent does nothing when no handler is attached, so the setters need no null check.
		''' The name passed must match the property name exactly, or bindings will not react.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
End Namespace
