' Holds a date or time span as a set of optional child elements and serves as the base of
' PCPOLICYContractTerm. Every value except DurationPeriod is the local [String] class, so dates
' and times stay as raw element text with an optional id. They are never parsed, compared or
' checked for order, so an ExpirationDt earlier than EffectiveDt is kept exactly as given.
Namespace Objects.ThirdParty.ISOClaimSearch.ACORDClaimsInvestigation
	''' <summary>
	''' There is no XmlRoot attribute, so this class is written only as the content of an element
	''' named by whichever property holds it.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code")> _
	Public Class DURATION

		Private effectiveDtField As [String]

		Private expirationDtField As [String]

		Private startTimeField As [String]

		Private endTimeField As [String]

		Private localStandardTimeIndField As [String]

		Private durationPeriodField As DurationPeriod

		Private continuousIndField As [String]

		Private descriptionField As [String]

		Private gBBothDaysInclusiveIndField As [String]

		Public Property EffectiveDt() As [String]
			Get
				Return Me.effectiveDtField
			End Get
			Set(value As [String])
				Me.effectiveDtField = value
			End Set
		End Property

		Public Property ExpirationDt() As [String]
			Get
				Return Me.expirationDtField
			End Get
			Set(value As [String])
				Me.expirationDtField = value
			End Set
		End Property

		Public Property StartTime() As [String]
			Get
				Return Me.startTimeField
			End Get
			Set(value As [String])
				Me.startTimeField = value
			End Set
		End Property

		Public Property EndTime() As [String]
			Get
				Return Me.endTimeField
			End Get
			Set(value As [String])
				Me.endTimeField = value
			End Set
		End Property

		Public Property LocalStandardTimeInd() As [String]
			Get
				Return Me.localStandardTimeIndField
			End Get
			Set(value As [String])
				Me.localStandardTimeIndField = value
			End Set
		End Property

		Public Property DurationPeriod() As DurationPeriod
			Get
				Return Me.durationPeriodField
			End Get
			Set(value As DurationPeriod)
				Me.durationPeriodField = value
			End Set
		End Property

		Public Property ContinuousInd() As [String]
			Get
				Return Me.continuousIndField
			End Get
			Set(value As [String])
				Me.continuousIndField = value
			End Set
		End Property

		Public Property Description() As [String]
			Get
				Return Me.descriptionField
			End Get
			Set(value As [String])
				Me.descriptionField = value
			End Set
		End Property

		''' <summary>
		''' GB.BothDaysInclusiveInd has a dot that a VB identifier cannot hold, so the attribute
		''' supplies the element name and the property drops the dot.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute("GB.BothDaysInclusiveInd")> _
		Public Property GBBothDaysInclusiveInd() As [String]
			Get
				Return Me.gBBothDaysInclusiveIndField
			End Get
			Set(value As [String])
				Me.gBBothDaysInclusiveIndField = value
			End Set
		End Property
	End Class
End Namespace
