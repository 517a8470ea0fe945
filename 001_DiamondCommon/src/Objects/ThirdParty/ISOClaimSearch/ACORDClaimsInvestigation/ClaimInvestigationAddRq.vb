' Holds one claim investigation add request as an object graph that XmlSerializer writes as, or
' reads from, a single XML root element. Each public property maps to one child element, and a
' reference-typed property left as Nothing produces no element, so a caller fills only the parts
' it needs. Text-valued elements use the local [String] class rather than the built-in string, so
' each carries an optional id attribute next to its text. Repeating sections are arrays and the
' others are single objects. Nothing here checks that any part is present or agrees with another.
Namespace Objects.ThirdParty.ISOClaimSearch.ACORDClaimsInvestigation
	''' <summary>
	''' AnonymousType:=True keeps the type from being treated as a named schema type. The root
	''' attribute makes it a root element in no XML namespace, and IsNullable:=False marks that root
	''' as not nillable.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
	 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=False)> _
	Public Class ClaimInvestigationAddRq

		''' <summary>
		''' RqUID derives from the local [String] class, so the request identifier serializes as
		''' element text plus an optional id attribute.
		''' </summary>
		Private rqUIDField As RqUID

		''' <summary>
		''' The bracketed [String] names the class in this namespace, not the String keyword type,
		''' so this field and the other [String] fields are objects whose text sits in Value. A date
		''' here is kept as that text and is never parsed or checked.
		''' </summary>
		Private transactionRequestDtField As [String]

		Private curCdField As [String]

		''' <summary>
		''' The setter replaces the whole array. A Nothing or zero-length array writes no CodeList
		''' element, and on reading the array gets one entry per CodeList element found.
		''' </summary>
		Private codeListField() As CodeList

		Private conversionRateField() As ConversionRate

		Private replacementIndField As [String]

		Private comiso_UpdateField As comiso_Update

		Private suppressMatchIndField As [String]

		Private searchBasisCdField As StringCd

		Private referralIndField As [String]

		Private producerField As Producer

		Private insuredOrPrincipalField As InsuredOrPrincipal

		Private policyField As Policy

		Private claimsOccurrenceField As ClaimsOccurrence

		Private claimsPartyField() As ClaimsParty

		Private claimsPartyRelationshipField() As ClaimInvestigationAddRqClaimsPartyRelationship

		Private comiso_SIUPartyField() As ClaimInvestigationAddRqComiso_SIUParty

		Private adjusterPartyField() As AdjusterParty

		Private autoLossInfoField() As AutoLossInfo

		Private liabilityLossInfoField() As LiabilityLossInfo

		Private propertyLossInfoField() As PropertyLossInfo

		Private workCompLossInfoField As WorkCompLossInfo

		Private litigationInfoField() As LitigationInfo

		Private claimsPaymentField() As ClaimsPayment

		Private remarkTextField() As RemarkText

		Private fileAttachmentInfoField() As FileAttachmentInfo

		Private investigationInfoField() As InvestigationInfo

		Private comiso_AddCovInfoField As ClaimInvestigationAddRqComiso_AddCovInfo

		Private comiso_APDFastcheckIndField As [String]

		Private comiso_ClaimDirectorIndField As [String]

		Private comiso_ConvertLegacyToUFIndField As [String]

		''' <summary>
		''' Because this is declared as Object, the serializer writes whatever runtime value is
		''' assigned, and a caller must cast it after reading. Nothing omits the element.
		''' </summary>
		Private comiso_RecallRqIndField As Object

		Public Property RqUID() As RqUID
			Get
				Return Me.rqUIDField
			End Get
			Set(value As RqUID)
				Me.rqUIDField = value
			End Set
		End Property

		Public Property TransactionRequestDt() As [String]
			Get
				Return Me.transactionRequestDtField
			End Get
			Set(value As [String])
				Me.transactionRequestDtField = value
			End Set
		End Property

		Public Property CurCd() As [String]
			Get
				Return Me.curCdField
			End Get
			Set(value As [String])
				Me.curCdField = value
			End Set
		End Property

		''' <summary>
		''' XmlElementAttribute on an array writes each item as its own sibling element named
		''' CodeList, with no wrapping list element. For example, two items give two consecutive
		''' CodeList elements.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute("CodeList")> _
		Public Property CodeList() As CodeList()
			Get
				Return Me.codeListField
			End Get
			Set(value As CodeList())
				Me.codeListField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("ConversionRate")> _
		Public Property ConversionRate() As ConversionRate()
			Get
				Return Me.conversionRateField
			End Get
			Set(value As ConversionRate())
				Me.conversionRateField = value
			End Set
		End Property

		Public Property ReplacementInd() As [String]
			Get
				Return Me.replacementIndField
			End Get
			Set(value As [String])
				Me.replacementIndField = value
			End Set
		End Property

		''' <summary>
		''' The element name com.iso_Update contains a dot, which a VB identifier cannot hold. The
		''' attribute therefore supplies the real name while the property drops the dot; every
		''' comiso_ member follows this pattern.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute("com.iso_Update")> _
		Public Property comiso_Update() As comiso_Update
			Get
				Return Me.comiso_UpdateField
			End Get
			Set(value As comiso_Update)
				Me.comiso_UpdateField = value
			End Set
		End Property

		Public Property SuppressMatchInd() As [String]
			Get
				Return Me.suppressMatchIndField
			End Get
			Set(value As [String])
				Me.suppressMatchIndField = value
			End Set
		End Property

		''' <summary>
		''' Unlike the plain [String] fields, this uses StringCd, which adds a codelistref attribute
		''' that points at an id elsewhere in the same document.
		''' </summary>
		Public Property SearchBasisCd() As StringCd
			Get
				Return Me.searchBasisCdField
			End Get
			Set(value As StringCd)
				Me.searchBasisCdField = value
			End Set
		End Property

		Public Property ReferralInd() As [String]
			Get
				Return Me.referralIndField
			End Get
			Set(value As [String])
				Me.referralIndField = value
			End Set
		End Property

		Public Property Producer() As Producer
			Get
				Return Me.producerField
			End Get
			Set(value As Producer)
				Me.producerField = value
			End Set
		End Property

		Public Property InsuredOrPrincipal() As InsuredOrPrincipal
			Get
				Return Me.insuredOrPrincipalField
			End Get
			Set(value As InsuredOrPrincipal)
				Me.insuredOrPrincipalField = value
			End Set
		End Property

		Public Property Policy() As Policy
			Get
				Return Me.policyField
			End Get
			Set(value As Policy)
				Me.policyField = value
			End Set
		End Property

		Public Property ClaimsOccurrence() As ClaimsOccurrence
			Get
				Return Me.claimsOccurrenceField
			End Get
			Set(value As ClaimsOccurrence)
				Me.claimsOccurrenceField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("ClaimsParty")> _
		Public Property ClaimsParty() As ClaimsParty()
			Get
				Return Me.claimsPartyField
			End Get
			Set(value As ClaimsParty())
				Me.claimsPartyField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("ClaimsPartyRelationship")> _
		Public Property ClaimsPartyRelationship() As ClaimInvestigationAddRqClaimsPartyRelationship()
			Get
				Return Me.claimsPartyRelationshipField
			End Get
			Set(value As ClaimInvestigationAddRqClaimsPartyRelationship())
				Me.claimsPartyRelationshipField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("com.iso_SIUParty")> _
		Public Property comiso_SIUParty() As ClaimInvestigationAddRqComiso_SIUParty()
			Get
				Return Me.comiso_SIUPartyField
			End Get
			Set(value As ClaimInvestigationAddRqComiso_SIUParty())
				Me.comiso_SIUPartyField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("AdjusterParty")> _
		Public Property AdjusterParty() As AdjusterParty()
			Get
				Return Me.adjusterPartyField
			End Get
			Set(value As AdjusterParty())
				Me.adjusterPartyField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("AutoLossInfo")> _
		Public Property AutoLossInfo() As AutoLossInfo()
			Get
				Return Me.autoLossInfoField
			End Get
			Set(value As AutoLossInfo())
				Me.autoLossInfoField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("LiabilityLossInfo")> _
		Public Property LiabilityLossInfo() As LiabilityLossInfo()
			Get
				Return Me.liabilityLossInfoField
			End Get
			Set(value As LiabilityLossInfo())
				Me.liabilityLossInfoField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("PropertyLossInfo")> _
		Public Property PropertyLossInfo() As PropertyLossInfo()
			Get
				Return Me.propertyLossInfoField
			End Get
			Set(value As PropertyLossInfo())
				Me.propertyLossInfoField = value
			End Set
		End Property

		''' <summary>
		''' WorkCompLossInfo is a single object, unlike the auto, liability and property loss
		''' arrays, so at most one such element is written.
		''' </summary>
		Public Property WorkCompLossInfo() As WorkCompLossInfo
			Get
				Return Me.workCompLossInfoField
			End Get
			Set(value As WorkCompLossInfo)
				Me.workCompLossInfoField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("LitigationInfo")> _
		Public Property LitigationInfo() As LitigationInfo()
			Get
				Return Me.litigationInfoField
			End Get
			Set(value As LitigationInfo())
				Me.litigationInfoField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("ClaimsPayment")> _
		Public Property ClaimsPayment() As ClaimsPayment()
			Get
				Return Me.claimsPaymentField
			End Get
			Set(value As ClaimsPayment())
				Me.claimsPaymentField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("RemarkText")> _
		Public Property RemarkText() As RemarkText()
			Get
				Return Me.remarkTextField
			End Get
			Set(value As RemarkText())
				Me.remarkTextField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("FileAttachmentInfo")> _
		Public Property FileAttachmentInfo() As FileAttachmentInfo()
			Get
				Return Me.fileAttachmentInfoField
			End Get
			Set(value As FileAttachmentInfo())
				Me.fileAttachmentInfoField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("InvestigationInfo")> _
		Public Property InvestigationInfo() As InvestigationInfo()
			Get
				Return Me.investigationInfoField
			End Get
			Set(value As InvestigationInfo())
				Me.investigationInfoField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("com.iso_AddCovInfo")> _
		Public Property comiso_AddCovInfo() As ClaimInvestigationAddRqComiso_AddCovInfo
			Get
				Return Me.comiso_AddCovInfoField
			End Get
			Set(value As ClaimInvestigationAddRqComiso_AddCovInfo)
				Me.comiso_AddCovInfoField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("com.iso_APDFastcheckInd")> _
		Public Property comiso_APDFastcheckInd() As [String]
			Get
				Return Me.comiso_APDFastcheckIndField
			End Get
			Set(value As [String])
				Me.comiso_APDFastcheckIndField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("com.iso_ClaimDirectorInd")> _
		Public Property comiso_ClaimDirectorInd() As [String]
			Get
				Return Me.comiso_ClaimDirectorIndField
			End Get
			Set(value As [String])
				Me.comiso_ClaimDirectorIndField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("com.iso_ConvertLegacyToUFInd")> _
		Public Property comiso_ConvertLegacyToUFInd() As [String]
			Get
				Return Me.comiso_ConvertLegacyToUFIndField
			End Get
			Set(value As [String])
				Me.comiso_ConvertLegacyToUFIndField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute("com.iso_RecallRqInd")> _
		Public Property comiso_RecallRqInd() As Object
			Get
				Return Me.comiso_RecallRqIndField
			End Get
			Set(value As Object)
				Me.comiso_RecallRqIndField = value
			End Set
		End Property
	End Class
End Namespace
