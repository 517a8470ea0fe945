' Gathers three lists of InsReportingPeriodType: one for loss summary, one for additional open
' claims and one for driver search. Each list is written as a wrapper element named after its
' property, containing ReportingPeriod children, with the wrappers at Orders 0, 1 and 2. All three
' lists share the same item name, so only the wrapper tells which list a period belongs to.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), SerializableAttribute(), _
	 DebuggerStepThroughAttribute(), DesignerCategoryAttribute("code"), _
	 XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
	Public Class InsClueCommReportingPeriods
		Inherits Object
		Implements INotifyPropertyChanged

		Private lossSummaryReportingPeriodsField() As InsReportingPeriodType

		Private additionalOpenClaimsReportingPeriodsField() As InsReportingPeriodType

		Private driverSearchReportingPeriodsField() As InsReportingPeriodType

		''' <summary>
		''' The Order sits on XmlArray because the member is an array. A Nothing array omits the
		''' wrapper, an empty one writes it with no ReportingPeriod children, and Nothing items are
		''' skipped.
		''' </summary>
		<XmlArray(Order:=0), XmlArrayItem("ReportingPeriod", IsNullable:=false)> _
		Public Property LossSummaryReportingPeriods() As InsReportingPeriodType()
			Get
				Return Me.lossSummaryReportingPeriodsField
			End Get
			Set
				' The array is stored by reference. Replacing an entry inside it later raises no
				' PropertyChanged.
				Me.lossSummaryReportingPeriodsField = value
				Me.RaisePropertyChanged("LossSummaryReportingPeriods")
			End Set
		End Property

		<XmlArray(Order:=1), XmlArrayItem("ReportingPeriod", IsNullable:=false)> _
		Public Property AdditionalOpenClaimsReportingPeriods() As InsReportingPeriodType()
			Get
				Return Me.additionalOpenClaimsReportingPeriodsField
			End Get
			Set
				Me.additionalOpenClaimsReportingPeriodsField = value
				Me.RaisePropertyChanged("AdditionalOpenClaimsReportingPeriods")
			End Set
		End Property

		<XmlArray(Order:=2), XmlArrayItem("ReportingPeriod", IsNullable:=false)> _
		Public Property DriverSearchReportingPeriods() As InsReportingPeriodType()
			Get
				Return Me.driverSearchReportingPeriodsField
			End Get
			Set
				Me.driverSearchReportingPeriodsField = value
				Me.RaisePropertyChanged("DriverSearchReportingPeriods")
			End Set
		End Property

		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End Sub

	End Class

End Namespace
