Namespace Objects.ThirdParty.ISOClaimSearch.ACORDClaimsInvestigation
	''' <summary>
	''' No XmlRoot or XmlType attribute, so the type name is PCPOLICY, and the element name comes
	''' from whichever member holds this type.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code")> _
	Public Class PCPOLICY

		''' <summary>
		''' Element order in the XML follows the declaration order of the properties below, so keep
		''' the order when adding or moving members.
		''' </summary>
		Private policyNumberField As [String]

		''' <summary>
		''' Kept apart from PolicyNumber. No member here joins the two values, so a caller that
		''' needs both must set each one.
		''' </summary>
		Private policyVersionField As [String]

		''' <summary>
		''' Each StringCd member holds its own object reference. A member left as Nothing produces
		''' no element when the object is written with XmlSerializer.
		''' </summary>
		Private companyProductCdField As StringCd

		''' <summary>
		''' Field names lower the first letter, but the element name comes from the property name
		''' (LOBCd).
		''' </summary>
		Private lOBCdField As StringCd

		''' <summary>
		''' LOBSubCd is independent of LOBCd. Nothing here checks that a sub-code fits the line code
		''' chosen above it.
		''' </summary>
		Private lOBSubCdField As StringCd

		''' <summary>
		''' Held in the same StringCd type as the other code members. No range, length or format is
		''' checked when it is assigned.
		''' </summary>
		Private nAICCdField As StringCd

		Private controllingStateProvCdField As StringCd

		''' <summary>
		''' ContractTerm and RenewalTerm use different nested types, so the current term and the
		''' renewal term are set separately. Values are never copied from one to the other.
		''' </summary>
		Private contractTermField As PCPOLICYContractTerm

		Private billingAccountNumberField As [String]

		Private billingMethodCdField As StringCd

		''' <summary>
		''' CurrentTermAmt uses a nested type rather than a number, so this class does no arithmetic
		''' or rounding on amounts.
		''' </summary>
		Private currentTermAmtField As PCPOLICYCurrentTermAmt

		Private customerServicingCdField As StringCd

		''' <summary>
		''' Dates are kept as text exactly as assigned. Nothing here parses or checks their format.
		''' </summary>
		Private signedDtField As [String]

		Private groupIdField As [String]

		Private languageCdField As StringCd

		''' <summary>
		''' The element name is taken from this property name exactly as spelled. Renaming the
		''' property renames the XML element.
		''' </summary>
		Private mailingResponsibiltyCdField As StringCd

		Private originalInceptionDtField As [String]

		Private otherInsuranceWithCompanyCdField As StringCd

		Private payorCdField As StringCd

		''' <summary>
		''' Indicator members such as this one and AssignedRiskInd are strings, not Booleans.
		''' Whatever text is assigned, for example "1" or "true", is written unchanged.
		''' </summary>
		Private printedDocumentsRequestedIndField As [String]

		Private rateEffectiveDtField As [String]

		Private renewalBillingMethodCdField As StringCd

		Private renewalPayorCdField As StringCd

		''' <summary>
		''' The renewal members sit beside their current-term counterparts but hold separate
		''' references. Changing BillingMethodCd does not change RenewalBillingMethodCd, and
		''' changing PayorCd does not change RenewalPayorCd.
		''' </summary>
		Private renewalTermField As PCPOLICYRenewalTerm

		Private shortTermPremiumMethodCdField As StringCd

		''' <summary>
		''' The signature code arrays repeat the SignatureFormTypeCd and SignedByCd elements once
		''' per item. Nothing writes none.
		''' </summary>
		Private signatureFormTypeCdField() As StringCd

		''' <summary>
		''' Separate from SignatureFormTypeCd. Nothing pairs item i of one array with item i of the
		''' other, or checks that the two lengths match.
		''' </summary>
		Private signedByCdField() As StringCd

		''' <summary>
		''' Arrays keep their length once assigned. Adding an item means building a new array and
		''' assigning it through the setter.
		''' </summary>
		Private counterSignatureField() As CounterSignature

		Private binderField As Binder

		''' <summary>
		''' Form and the other repeated members are written flat: each item becomes its own sibling
		''' element named after the member. No wrapping list element surrounds them.
		''' </summary>
		Private formField() As Form

		Private lossField() As Loss

		''' <summary>
		''' The paid-loss total has its own nested type instead of plain text, so it can carry more
		''' than a bare number.
		''' </summary>
		Private totalPaidLossAmtField As PCPOLICYTotalPaidLossAmt

		''' <summary>
		''' The counts are text, not integers. A value such as "3" is written as given, and
		''' non-numeric text is not rejected here.
		''' </summary>
		Private numLossesField As [String]

		''' <summary>
		''' Neither count is derived from the Loss array. An object holding two Loss items and
		''' NumLosses of "5" is written with both values as given, since no member counts the array.
		''' </summary>
		Private numLossesYrsField As [String]

		Private otherOrPriorPolicyField() As OtherOrPriorPolicy

		Private paymentOptionField() As PaymentOption

		Private quoteInfoField As QuoteInfo

		Private additionalInterestField() As AdditionalInterest

		Private creditScoreInfoField As CreditScoreInfo

		''' <summary>
		''' AccountNumberId and BillingAccountNumber are separate elements, and neither is filled
		''' from the other.
		''' </summary>
		Private accountNumberIdField As [String]

		''' <summary>
		''' MiscParty and AdditionalInterest are separate arrays. A party placed in one is not
		''' looked for or copied into the other.
		''' </summary>
		Private miscPartyField() As MiscParty

		Private questionAnswerField() As QuestionAnswer

		''' <summary>
		''' As the last field declared, this is the last child element written for a PCPOLICY.
		''' </summary>
		Private assignedRiskIndField As [String]

		Public Property PolicyNumber() As [String]
			Get
				' Getters return the stored reference directly. A member read before any
				' assignment gives Nothing, not an empty string or an empty object.
				Return Me.policyNumberField
			End Get
			Set(value As [String])
				' Setters store the value as given, with no trimming, length check or validation.
				' Assigning Nothing clears the member, so it is left out of the serialized output.
				Me.policyNumberField = value
			End Set
		End Property

		Public Property PolicyVersion() As [String]
			Get
				Return Me.policyVersionField
			End Get
			Set(value As [String])
				Me.policyVersionField = value
			End Set
		End Property

		Public Property CompanyProductCd() As StringCd
			Get
				Return Me.companyProductCdField
			End Get
			Set(value As StringCd)
				Me.companyProductCdField = value
			End Set
		End Property

		Public Property LOBCd() As StringCd
			Get
				Return Me.lOBCdField
			End Get
			Set(value As StringCd)
				' The setter replaces the whole StringCd reference. The getter hands back that
				' same instance, so editing the returned object also changes the value this
				' PCPOLICY holds and writes.
				Me.lOBCdField = value
			End Set
		End Property

		Public Property LOBSubCd() As StringCd
			Get
				Return Me.lOBSubCdField
			End Get
			Set(value As StringCd)
				Me.lOBSubCdField = value
			End Set
		End Property

		Public Property NAICCd() As StringCd
			Get
				Return Me.nAICCdField
			End Get
			Set(value As StringCd)
				Me.nAICCdField = value
			End Set
		End Property

		Public Property ControllingStateProvCd() As StringCd
			Get
				Return Me.controllingStateProvCdField
			End Get
			Set(value As StringCd)
				Me.controllingStateProvCdField = value
			End Set
		End Property

		Public Property ContractTerm() As PCPOLICYContractTerm
			Get
				Return Me.contractTermField
			End Get
			Set(value As PCPOLICYContractTerm)
				Me.contractTermField = value
			End Set
		End Property

		Public Property BillingAccountNumber() As [String]
			Get
				Return Me.billingAccountNumberField
			End Get
			Set(value As [String])
				Me.billingAccountNumberField = value
			End Set
		End Property

		Public Property BillingMethodCd() As StringCd
			Get
				Return Me.billingMethodCdField
			End Get
			Set(value As StringCd)
				Me.billingMethodCdField = value
			End Set
		End Property

		Public Property CurrentTermAmt() As PCPOLICYCurrentTermAmt
			Get
				Return Me.currentTermAmtField
			End Get
			Set(value As PCPOLICYCurrentTermAmt)
				Me.currentTermAmtField = value
			End Set
		End Property

		Public Property CustomerServicingCd() As StringCd
			Get
				Return Me.customerServicingCdField
			End Get
			Set(value As StringCd)
				Me.customerServicingCdField = value
			End Set
		End Property

		Public Property SignedDt() As [String]
			Get
				Return Me.signedDtField
			End Get
			Set(value As [String])
				' Any text is accepted, including an empty string. An empty string is kept and
				' written as an empty element rather than omitted the way Nothing is.
				Me.signedDtField = value
			End Set
		End Property

		Public Property GroupId() As [String]
			Get
				Return Me.groupIdField
			End Get
			Set(value As [String])
				Me.groupIdField = value
			End Set
		End Property

		Public Property LanguageCd() As StringCd
			Get
				Return Me.languageCdField
			End Get
			Set(value As StringCd)
				Me.languageCdField = value
			End Set
		End Property

		Public Property MailingResponsibiltyCd() As StringCd
			Get
				Return Me.mailingResponsibiltyCdField
			End Get
			Set(value As StringCd)
				Me.mailingResponsibiltyCdField = value
			End Set
		End Property

		Public Property OriginalInceptionDt() As [String]
			Get
				Return Me.originalInceptionDtField
			End Get
			Set(value As [String])
				Me.originalInceptionDtField = value
			End Set
		End Property

		Public Property OtherInsuranceWithCompanyCd() As StringCd
			Get
				Return Me.otherInsuranceWithCompanyCdField
			End Get
			Set(value As StringCd)
				Me.otherInsuranceWithCompanyCdField = value
			End Set
		End Property

		Public Property PayorCd() As StringCd
			Get
				Return Me.payorCdField
			End Get
			Set(value As StringCd)
				Me.payorCdField = value
			End Set
		End Property

		Public Property PrintedDocumentsRequestedInd() As [String]
			Get
				Return Me.printedDocumentsRequestedIndField
			End Get
			Set(value As [String])
				Me.printedDocumentsRequestedIndField = value
			End Set
		End Property

		Public Property RateEffectiveDt() As [String]
			Get
				Return Me.rateEffectiveDtField
			End Get
			Set(value As [String])
				Me.rateEffectiveDtField = value
			End Set
		End Property

		Public Property RenewalBillingMethodCd() As StringCd
			Get
				Return Me.renewalBillingMethodCdField
			End Get
			Set(value As StringCd)
				Me.renewalBillingMethodCdField = value
			End Set
		End Property

		Public Property RenewalPayorCd() As StringCd
			Get
				Return Me.renewalPayorCdField
			End Get
			Set(value As StringCd)
				Me.renewalPayorCdField = value
			End Set
		End Property

		Public Property RenewalTerm() As PCPOLICYRenewalTerm
			Get
				Return Me.renewalTermField
			End Get
			Set(value As PCPOLICYRenewalTerm)
				Me.renewalTermField = value
			End Set
		End Property

		Public Property ShortTermPremiumMethodCd() As StringCd
			Get
				Return Me.shortTermPremiumMethodCdField
			End Get
			Set(value As StringCd)
				Me.shortTermPremiumMethodCdField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("SignatureFormTypeCd")> _
		Public Property SignatureFormTypeCd() As StringCd()
			Get
				' Returns the array itself, not a copy. Replacing an item through the returned
				' array changes what this object serializes without going through the setter.
				Return Me.signatureFormTypeCdField
			End Get
			Set(value As StringCd())
				' An empty array writes no SignatureFormTypeCd elements either, so on output it
				' cannot be told apart from Nothing.
				Me.signatureFormTypeCdField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("SignedByCd")> _
		Public Property SignedByCd() As StringCd()
			Get
				Return Me.signedByCdField
			End Get
			Set(value As StringCd())
				Me.signedByCdField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("CounterSignature")> _
		Public Property CounterSignature() As CounterSignature()
			Get
				Return Me.counterSignatureField
			End Get
			Set(value As CounterSignature())
				' The property shares its name with its element type. Inside this class,
				' CounterSignature in a type position still means the class, while the member is
				' reached through Me.
				Me.counterSignatureField = value
			End Set
		End Property

		Public Property Binder() As Binder
			Get
				Return Me.binderField
			End Get
			Set(value As Binder)
				' Binder is a single object, not an array, so at most one Binder element is
				' written per policy.
				Me.binderField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("Form")> _
		Public Property Form() As Form()
			Get
				Return Me.formField
			End Get
			Set(value As Form())
				' Form items are written in array order. Reordering the array reorders the Form
				' elements in the output.
				Me.formField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("Loss")> _
		Public Property Loss() As Loss()
			Get
				Return Me.lossField
			End Get
			Set(value As Loss())
				Me.lossField = value
			End Set
		End Property

		Public Property TotalPaidLossAmt() As PCPOLICYTotalPaidLossAmt
			Get
				Return Me.totalPaidLossAmtField
			End Get
			Set(value As PCPOLICYTotalPaidLossAmt)
				' The total is not recomputed from the Loss items when either one changes. Callers
				' keep the two consistent themselves.
				Me.totalPaidLossAmtField = value
			End Set
		End Property

		Public Property NumLosses() As [String]
			Get
				Return Me.numLossesField
			End Get
			Set(value As [String])
				Me.numLossesField = value
			End Set
		End Property

		Public Property NumLossesYrs() As [String]
			Get
				Return Me.numLossesYrsField
			End Get
			Set(value As [String])
				Me.numLossesYrsField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("OtherOrPriorPolicy")> _
		Public Property OtherOrPriorPolicy() As OtherOrPriorPolicy()
			Get
				Return Me.otherOrPriorPolicyField
			End Get
			Set(value As OtherOrPriorPolicy())
				Me.otherOrPriorPolicyField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("PaymentOption")> _
		Public Property PaymentOption() As PaymentOption()
			Get
				Return Me.paymentOptionField
			End Get
			Set(value As PaymentOption())
				Me.paymentOptionField = value
			End Set
		End Property

		Public Property QuoteInfo() As QuoteInfo
			Get
				Return Me.quoteInfoField
			End Get
			Set(value As QuoteInfo)
				' QuoteInfo and CreditScoreInfo are single nested objects. Each is written only
				' when a non-Nothing value has been assigned.
				Me.quoteInfoField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("AdditionalInterest")> _
		Public Property AdditionalInterest() As AdditionalInterest()
			Get
				Return Me.additionalInterestField
			End Get
			Set(value As AdditionalInterest())
				Me.additionalInterestField = value
			End Set
		End Property

		Public Property CreditScoreInfo() As CreditScoreInfo
			Get
				Return Me.creditScoreInfoField
			End Get
			Set(value As CreditScoreInfo)
				Me.creditScoreInfoField = value
			End Set
		End Property

		Public Property AccountNumberId() As [String]
			Get
				Return Me.accountNumberIdField
			End Get
			Set(value As [String])
				Me.accountNumberIdField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("MiscParty")> _
		Public Property MiscParty() As MiscParty()
			Get
				Return Me.miscPartyField
			End Get
			Set(value As MiscParty())
				Me.miscPartyField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("QuestionAnswer")> _
		Public Property QuestionAnswer() As QuestionAnswer()
			Get
				Return Me.questionAnswerField
			End Get
			Set(value As QuestionAnswer())
				' QuestionAnswer items are written one element each, in array order. Duplicates
				' are kept, since nothing here compares items.
				Me.questionAnswerField = value
			End Set
		End Property

		Public Property AssignedRiskInd() As [String]
			Get
				Return Me.assignedRiskIndField
			End Get
			Set(value As [String])
				' No conversion occurs here. The value read back is exactly the string stored by
				' the last assignment.
				Me.assignedRiskIndField = value
			End Set
		End Property
	End Class
End Namespace
