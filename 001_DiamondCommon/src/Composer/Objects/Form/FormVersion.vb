' Holds one form version together with its attach and suppress rules, its rule list, rule-version
' numbers and rule links, and builds a readable change log between two versions. Setting
' AttachRule or SuppressRule stores the rule and then pushes its parsed id and workspace id into
' the inherited rule-id state through SetAttachRulesId or SetSuppressRulesId. The overridden id
' getters re-derive those values from the held rule, so the rule object wins over whatever the
' base class last stored. Compare treats Me as the newer state and the argument as the baseline.
' It returns one header entry plus one ComponentChanges entry per differing field, in the fixed
' order the checks are written.
Imports Diamond.Common.Enums.Claims
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine.Common
Imports Diamond.Common.Enums.Printing
Imports Diamond.Common.Objects

Namespace Composer.Objects.Form
	''' <summary>
	''' Every DataMember below sets EmitDefaultValue False, so zero ids and Nothing rules or links
	''' are left out of the serialized data and read back as defaults. The dates, print flags,
	''' status and descriptions that Compare reads come from FormVersionNoChildren.
	''' </summary>
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class FormVersion
		Inherits FormVersionNoChildren


		''' <summary>
		''' Set only through Rules. Unlike AttachRule and SuppressRule, assigning this list does not
		''' change any inherited rule id.
		''' </summary>
		<DataMember(Name:="Rules", EmitDefaultValue:=False)> _
			Protected m_Rules As List(Of GenericRule)
		''' <summary>
		''' These two rule objects are the source for the attach and suppress rule ids and workspace
		''' ids reported by the overridden properties below.
		''' </summary>
		<DataMember(Name:="AttachRule", EmitDefaultValue:=False)> _
			Protected m_AttachRule As GenericRule
		<DataMember(Name:="SuppressRule", EmitDefaultValue:=False)> _
			Protected m_SuppressRule As GenericRule
		''' <summary>
		''' DataField gives the column name each of these three integers is bound to, next to the
		''' DataMember name used for serialization.
		''' </summary>
		<Attributes.DataField("rulesversion_id"), DataMember(Name:="RulesVersionId", EmitDefaultValue:=False)> _
			Protected m_RulesVersionId As Integer
		<Attributes.DataField("rulesversion_num"), DataMember(Name:="RulesVersionNum", EmitDefaultValue:=False)> _
			Protected m_RulesVersionNum As Integer
		<Attributes.DataField("changed_by_users_id"), DataMember(Name:="LastModifiedByUsersId", EmitDefaultValue:=False)> _
			Protected m_LastModifiedByUsersId As Integer
		''' <summary>
		''' Stays Nothing until the FormVersionRulesLinks getter first creates it.
		''' </summary>
		<DataMember(Name:="FormVersionRulesLinks", EmitDefaultValue:=False)> _
			Protected m_FormVersionRulesLinks As InsCollection(Of FormVersionRulesLinkComponent)

		''' <summary>
		''' Leaves every field at its default: no rules, zero ids, and no links collection until it
		''' is first read.
		''' </summary>
		Public Sub New()

		End Sub

        ''' <summary>
        ''' When an attach rule with a non-empty RuleId is held, its id is parsed into the inherited
        ''' m_AttachRulesId before the base value is returned. For example, RuleId "57" stores 57.
        ''' With no rule, or an empty RuleId, the stored base value is left as it is. A RuleId that
        ''' is not numeric makes CInt throw.
        ''' </summary>
        Public Overrides ReadOnly Property AttachRulesId() As Integer
            Get
                If AttachRule IsNot Nothing AndAlso Not String.IsNullOrEmpty(AttachRule.RuleId) Then m_AttachRulesId = CInt(AttachRule.RuleId)
                Return MyBase.AttachRulesId
            End Get
        End Property

        ''' <summary>
        ''' Takes the workspace id from the held attach rule whenever one is set, even if its RuleId
        ''' is empty. The base value is used only when no attach rule is held.
        ''' </summary>
        Public Overrides ReadOnly Property AttachRulesWorkspaceId() As Integer
            Get
                If AttachRule IsNot Nothing Then
                    Return AttachRule.RulesVersionWorkspaceId
                End If
                Return MyBase.AttachRulesWorkspaceId
            End Get
        End Property

        ''' <summary>
        ''' This mirrors AttachRulesId. Reading it overwrites m_SuppressRulesId with the suppress
        ''' rule's id whenever a rule with a non-empty id is set.
        ''' </summary>
        Public Overrides ReadOnly Property SuppressRulesId() As Integer
            Get
                If SuppressRule IsNot Nothing AndAlso Not String.IsNullOrEmpty(SuppressRule.RuleId) Then m_SuppressRulesId = CInt(SuppressRule.RuleId)
                Return MyBase.SuppressRulesId
            End Get
        End Property

        ''' <summary>
        ''' Same precedence as AttachRulesWorkspaceId: a held suppress rule always supplies the
        ''' workspace id.
        ''' </summary>
        Public Overrides ReadOnly Property SuppressRulesWorkspaceId() As Integer
            Get
                If SuppressRule IsNot Nothing Then
                    Return SuppressRule.RulesVersionWorkspaceId
                End If
                Return MyBase.SuppressRulesWorkspaceId
            End Get
        End Property

        Public Property Rules() As List(Of GenericRule)
            Get
                Return Me.m_Rules
            End Get
            Set(ByVal Value As List(Of GenericRule))
                ' Routed through SetFieldValue with the property name and True, the same pattern
                ' as the other setters. Direct assignment to m_Rules would skip that call.
                Me.SetFieldValue(Of List(Of GenericRule))(Me.m_Rules, Value, "Rules", True)
            End Set
        End Property

        Public Property FormVersionRulesLinks As InsCollection(Of FormVersionRulesLinkComponent)
            Get
                ' Lazy creation means this getter never returns Nothing, so callers can add links
                ' without a null check.
                If Me.m_FormVersionRulesLinks Is Nothing Then
                    Me.m_FormVersionRulesLinks = New InsCollection(Of FormVersionRulesLinkComponent)()
                End If
                Return Me.m_FormVersionRulesLinks
            End Get
            Set(ByVal value As InsCollection(Of FormVersionRulesLinkComponent))
                ' Uses SetFieldValue2 rather than SetFieldValue. If Nothing is assigned, the next
                ' read replaces it with a new empty collection.
                Me.SetFieldValue2(Of InsCollection(Of FormVersionRulesLinkComponent))(Me.m_FormVersionRulesLinks, value, "FormVersionRulesLinks", True)
            End Set
        End Property

        Public Property AttachRule() As GenericRule
			Get
				Return m_AttachRule
			End Get
			Set(Value As GenericRule)
				' The rule is stored first, and the lines below read it back through the property,
				' so the ids pushed to the base come from the value SetFieldValue actually kept.
				Me.SetFieldValue(Of GenericRule)(m_AttachRule, Value, "AttachRule", True)

				' Both ids default to 0, so clearing the rule or giving it an empty RuleId resets
				' the inherited attach id to 0.
				Dim attachRuleId As Integer = 0, attachRuleWorkspaceId As Integer = 0

				If AttachRule IsNot Nothing Then
					If Not String.IsNullOrEmpty(AttachRule.RuleId) Then attachRuleId = CInt(AttachRule.RuleId)
					
					attachRuleWorkspaceId = AttachRule.RulesVersionWorkspaceId
				End If
				
				' Example: a rule with RuleId "57" and workspace 3 calls SetAttachRulesId(57, 3).
				' Assigning Nothing calls SetAttachRulesId(0, 0).
				Me.SetAttachRulesId(attachRuleId, attachRuleWorkspaceId)
            End Set
		End Property

		Public Property SuppressRule() As GenericRule
			Get
				Return m_SuppressRule
			End Get
			Set(ByVal Value As GenericRule)
				' Same store-then-read-back order as AttachRule, so the suppress ids always follow
				' the stored rule.
				Me.SetFieldValue(Of GenericRule)(m_SuppressRule, Value, "SuppressRule", True)
				
				Dim suppressRuleId As Integer = 0, suppressRuleWorkspaceId As Integer = 0
				
				If SuppressRule IsNot Nothing Then
					If Not String.IsNullOrEmpty(SuppressRule.RuleId) Then suppressRuleId = CInt(SuppressRule.RuleId)
					
					suppressRuleWorkspaceId = SuppressRule.RulesVersionWorkspaceId
				End If
				
                ' Example: assigning Nothing calls SetSuppressRulesId(0, 0). A rule with an empty
                ' RuleId but workspace 4 calls SetSuppressRulesId(0, 4).
                Me.SetSuppressRulesId(suppressRuleId, suppressRuleWorkspaceId)
            End Set
		End Property

		Public Property RulesVersionId As Integer
			Get
				Return m_RulesVersionId
			End Get
			Set(ByVal Value As Integer)
				Me.SetFieldValue(Of Integer)(m_RulesVersionId, Value, "RulesVersionId", True)
			End Set
		End Property

		Public Property RulesVersionNum As Integer
			Get
				Return m_RulesVersionNum
			End Get
			Set(ByVal Value As Integer)
				Me.SetFieldValue(Of Integer)(m_RulesVersionNum, Value, "RulesVersionNum", True)
			End Set
		End Property

		Public Property LastModifiedByUsersId As Integer
			Get
				Return m_LastModifiedByUsersId
			End Get
			Set(ByVal Value As Integer)
				Me.SetFieldValue(Of Integer)(m_LastModifiedByUsersId, Value, "LastModifiedByUsersId", True)
			End Set
		End Property

		''' <summary>
		''' Joins the list into one sentence ending in a period and changes the caller's list in
		''' place while doing so. The first element gets no separator after it, so it reads as a
		''' lead-in to the rest. Lists with fewer than two items give an empty string.
		''' </summary>
		Protected Shared Function formatString(stringList As List(Of String)) As String
			Dim returnString As String = ""
			' Four or more items: the middle items get ", " appended and the last gets " and "
			' prepended. Tracing A, B, C, D gives "A B, C,  and D.", with the double space coming
			' from ", " followed by " and ".
			If (stringList.Count > 3) Then
				For i As Integer = 1 To stringList.Count - 2
					stringList(i) = stringList(i) & ", "
				Next
				stringList(stringList.Count - 1) = " and " & stringList(stringList.Count - 1)
			Else
				' Exactly three items: only the last changes, so A, B, C becomes "A B and C.".
				If (stringList.Count = 3) Then
					stringList(2) = " and " & stringList(2)
				End If
			End If

			' The second item always gets a leading space, so two items A, B become "A B.".
			If (stringList.Count > 1) Then
				stringList(1) = " " & stringList(1)
			End If

			' A single item is not echoed back. Only lists of two or more are concatenated.
			If stringList.Count > 1 Then
				For Each tempString As String In stringList
					returnString = returnString & tempString
				Next
				returnString = returnString & "."
			End If

			Return returnString
		End Function

		''' <summary>
		''' Me is the new state and otherFormVersion the baseline. Every message reports Me's value
		''' as the value something was changed to. Passing True for doNotCompareRules skips the
		''' attach and suppress rule checks only.
		''' </summary>
		Public Function Compare(otherFormVersion As FormVersion, doNotCompareRules As Boolean) As List(Of ComponentChanges)
			Dim changesList As New List(Of ComponentChanges)
			' A missing baseline, or one whose FormVersionId is -1, yields a single Created entry
			' and no field comparison.
			If otherFormVersion Is Nothing OrElse otherFormVersion.FormVersionId = -1 Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "the form version (" & FormVersionId & ")" & FormDescription & " (" & FormNumber & ") was created.", "Header", "Created", 0, Nothing, 0)
				Return changesList
			Else
				' Status 2 on Me against 1 on the baseline reports Deleted, and the reverse
				' reports UnDeleted. Either case returns at once with only that entry. Any other
				' status pair falls through to the field-by-field diff.
				If (Me.StatusCode = 2 AndAlso otherFormVersion.StatusCode = 1) Then
					Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "The form (" & FormVersionId & ") " & FormDescription & " (" & FormNumber & ") was deleted.", "Header", "Deleted", 0, Nothing, 0)
					Return changesList
				Else
					If (Me.StatusCode = 1 AndAlso otherFormVersion.StatusCode = 2) Then
						Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "The form (" & FormVersionId & ") " & FormDescription & " (" & FormNumber & ") was undeleted.", "Header", "UnDeleted", 0, Nothing, 0)
						Return changesList
					End If
				End If
			End If
			' The Changed header is always added on this path, even if no field below differs. It
			' names the form by the baseline's description and number.
			Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Changes made to the form version (" & FormVersionId & ")" & otherFormVersion.FormDescription & " (" & otherFormVersion.FormNumber & "):", "Header", "Changed", 0, Nothing, 0)

			' Each check below adds an entry only when the two values differ. The third text
			' argument names the field and the fourth carries Me's value.
			If Me.NewEffectiveDate <> otherFormVersion.NewEffectiveDate Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Effective date has been changed to " & Me.NewEffectiveDate.DateTime, "New Effective Date", Me.NewEffectiveDate.DateTime, 1, Nothing, 0)
			End If
			If Me.RenewalEffectiveDate <> otherFormVersion.RenewalEffectiveDate Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Renewal effective date has been changed to " & Me.RenewalEffectiveDate.DateTime, "Renewal Effective Date", Me.RenewalEffectiveDate.DateTime, 2, Nothing, 0)
			End If
			If Me.NewExpirationDate <> otherFormVersion.NewExpirationDate Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Expiration dat has been changed to " & Me.NewExpirationDate.DateTime, "New Expiration Date", Me.NewExpirationDate.DateTime, 3, Nothing, 0)
			End If
			If Me.RenewalExpirationDate <> otherFormVersion.RenewalExpirationDate Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Renewal expiration date has been changed to " & Me.RenewalExpirationDate.DateTime, "Renewal Expiration Date", Me.RenewalExpirationDate.DateTime, 4, Nothing, 0)
			End If
			If Me.EditionDate <> otherFormVersion.EditionDate Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Edition date has been changed to " & Me.EditionDate.DateTime, "Edition Date", Me.EditionDate.DateTime, 5, Nothing, 0)
			End If
			If Me.EditionVersion <> otherFormVersion.EditionVersion Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Edition version has been changed to " & Me.EditionVersion, "Edition Version", Me.EditionVersion, 6, Nothing, 0)
			End If

			' Enum.GetName returns Nothing when the id matches no PrintType member, and the
			' message then ends after "changed to ".
			If Me.PrintTypeId <> otherFormVersion.PrintTypeId Then
				Dim printTypeName = System.Enum.GetName(GetType(Common.Enums.Printing.PrintType), Me.PrintTypeId)
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Print type has been changed to " & printTypeName, "Print Type", printTypeName, 7, Nothing, 0)
			End If

			' Unlike the other entries, the message text here does not include the new value; only
			' the raw id is passed along.
			If Me.FormCategoryTypeId <> otherFormVersion.FormCategoryTypeId Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Form category type has been changed", "Form Category Type", Me.FormCategoryTypeId, 8, Nothing, 0)
			End If

			' Boolean flags are concatenated into the message as True or False.
			If Me.PrintAdditionalInterestCopy <> otherFormVersion.PrintAdditionalInterestCopy Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Print Additional Interest Copy has been set to " & Me.PrintAdditionalInterestCopy, "Print Additional Interest Copy", Me.PrintAdditionalInterestCopy, 9, Nothing, 0)
			End If
			If Me.PrintHomeOfficeCopy <> otherFormVersion.PrintHomeOfficeCopy Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Print Home Office Copy has been set to " & Me.PrintHomeOfficeCopy, "Print Home Office Copy", Me.PrintHomeOfficeCopy, 10, Nothing, 0)
			End If
			If Me.PrintSpecialPayorCopy <> otherFormVersion.PrintSpecialPayorCopy Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Print Special Payor Copy has been set to " & Me.PrintSpecialPayorCopy, "Print Special Payor Copy", Me.PrintSpecialPayorCopy, 11, Nothing, 0)
			End If
			If Me.PrintAgencyCopy <> otherFormVersion.PrintAgencyCopy Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Print Agency Copy has been set to " & Me.PrintAgencyCopy, "Print Agency Copy", Me.PrintAgencyCopy, 12, Nothing, 0)
			End If
			If Me.PrintClaimantCopy <> otherFormVersion.PrintClaimantCopy Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Print Claimant Copy has been set to " & Me.PrintClaimantCopy, "Print Claimant Copy", Me.PrintClaimantCopy, 13, Nothing, 0)
			End If
			If Me.PrintBillToCopy <> otherFormVersion.PrintBillToCopy Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Print Bill To Copy has been set to " & Me.PrintBillToCopy, "Print Bill To Copy", Me.PrintBillToCopy, 14, Nothing, 0)
			End If
			If Me.PrintInsuredCopy <> otherFormVersion.PrintInsuredCopy Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Print Insured Copy has been set to " & Me.PrintInsuredCopy, "Print Insured Copy", Me.PrintInsuredCopy, 15, Nothing, 0)
			End If

			If Me.EliosAdditionalInterestCopy <> otherFormVersion.EliosAdditionalInterestCopy Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Elios Additional Interest Copy has been set to " & Me.EliosAdditionalInterestCopy, "Elios Additional Interest Copy", Me.EliosAdditionalInterestCopy, 16, Nothing, 0)
			End If

			If Me.PrintThirdPartyCopy <> otherFormVersion.PrintThirdPartyCopy Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Print Third Party Copy has been set to " & Me.PrintThirdPartyCopy, "Print Third Party Copy", Me.PrintThirdPartyCopy, 17, Nothing, 0)
			End If

			If Me.PrintAdditionalPolicyholderCopy <> otherFormVersion.PrintAdditionalPolicyholderCopy Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Print Additional Policyholder Copy has been set to " & Me.PrintAdditionalPolicyholderCopy, "Print Additional Policyholder Copy", Me.PrintAdditionalPolicyholderCopy, 18, Nothing, 0)
			End If

			If Me.ManualForm <> otherFormVersion.ManualForm Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Manual Form has been set to " & Me.ManualForm, "Manual Form", Me.ManualForm, 19, Nothing, 0)
			End If

			If Me.PrintOnce <> otherFormVersion.PrintOnce Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Print Once has been set to " & Me.PrintOnce, "Print Once", Me.PrintOnce, 20, Nothing, 0)
			End If

			If Me.CanEmail <> otherFormVersion.CanEmail Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Can Email has been set to " & Me.CanEmail, "Can Email", Me.CanEmail, 21, Nothing, 0)
			End If

			If Me.PrintForm <> otherFormVersion.PrintForm Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Print Form has been set to " & Me.PrintForm, "Print Form", Me.PrintForm, 22, Nothing, 0)
			End If

			If Me.IsClaimForm <> otherFormVersion.IsClaimForm Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Claim Form has been set to " & Me.IsClaimForm, "Is Claim Form", Me.IsClaimForm, 23, Nothing, 0)
			End If
			If Me.IsBillingForm <> otherFormVersion.IsBillingForm Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Billing Form has been set to " & Me.IsBillingForm, "Is Billing Form", Me.IsBillingForm, 33, Nothing, 0)
			End If
			If Me.PrintOncePerPackage <> otherFormVersion.PrintOncePerPackage Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Print Once Per Package has been set to " & Me.PrintOncePerPackage, "Print Once Per Package", Me.PrintOncePerPackage, 24, Nothing, 0)
			End If

			If Me.ExcludeFromDisplay <> otherFormVersion.ExcludeFromDisplay Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Exclude From Display has been set to " & Me.ExcludeFromDisplay, "Exclude From Display", Me.ExcludeFromDisplay, 25, Nothing, 0)
			End If


			If Me.AgencyPrintDependent <> otherFormVersion.AgencyPrintDependent Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Agency Print Dependent has been set to " & Me.AgencyPrintDependent, "Agency Print Dependent", Me.AgencyPrintDependent, 26, Nothing, 0)
			End If
			If Me.CreateEliosOnAIDelete <> otherFormVersion.CreateEliosOnAIDelete Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Create Elios On AI Delete has been set to " & Me.CreateEliosOnAIDelete, "Create Elios On AI Delete", Me.CreateEliosOnAIDelete, 27, Nothing, 0)
			End If

			If Me.IncludeWithXactwareImportAssignment <> otherFormVersion.IncludeWithXactwareImportAssignment Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Include with Xactware Import Assignment has been set to " & Me.IncludeWithXactwareImportAssignment, "Include with Xactware Import Assignment", Me.IncludeWithXactwareImportAssignment, 27, Nothing, 0)
			End If

			If Me.IsESignAgent <> otherFormVersion.IsESignAgent Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Is ESign Agent has been set to " & Me.IsESignAgent, "Is ESign Agent", Me.IsESignAgent, 28, Nothing, 0)
			End If
			If Me.IsESignInsured <> otherFormVersion.IsESignInsured Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Is ESign Insured has been set to " & Me.IsESignInsured, "Is ESign Insured", Me.IsESignInsured, 29, Nothing, 0)
			End If
			If Me.IsESignInsured2 <> otherFormVersion.IsESignInsured2 Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Is ESign Insured 2 has been set to " & Me.IsESignInsured2, "Is ESign Insured2", Me.IsESignInsured2, 30, Nothing, 0)
			End If

			If Me.ClaimFormLevelId <> otherFormVersion.ClaimFormLevelId Then
				' Same enum-name lookup as the print type, using ClaimFormLevel. An unmatched id
				' gives a message ending after "changed to ".
				Dim claimFormLevelName = System.Enum.GetName(GetType(Diamond.Common.Enums.Claims.ClaimFormLevel), Me.ClaimFormLevelId)
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Form level has been changed to " & claimFormLevelName, "Claim Form Level", claimFormLevelName, 31, Nothing, 0)
			End If

			If Not doNotCompareRules Then
				' Only Me's rules drive this block. If Me has no attach rule, nothing is reported,
				' even when the baseline had one.
				If Me.AttachRule IsNot Nothing Then
					' A rule with StatusId 2 is reported as deleted, and its contents are not
					' diffed.
					If Me.AttachRule.StatusId = 2 Then
						Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, " The attach rule" & Me.AttachRule.Name & "has been deleted.", "Attach Rule Status Code", "Deleted", 32, Nothing, 0)
					Else
						' Otherwise the comparison is handed to GenericRule.Compare, with the
						' baseline's rule (which may be Nothing) and a label for the messages. Its
						' entries are appended in place.
						changesList.AddRange(Me.AttachRule.Compare(otherFormVersion.AttachRule, "attach rule"))
					End If
				End If

				If Me.SuppressRule IsNot Nothing Then
					If Me.SuppressRule.StatusId = 2 Then
						Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, " The suppress rule" & Me.SuppressRule.Name & "has been deleted.", "Suppress Rule Status Code", "Deleted", 32, Nothing, 0)
					Else
						changesList.AddRange(Me.SuppressRule.Compare(otherFormVersion.SuppressRule, "suppress rule"))
					End If
				End If
			End If

			' These checks run after the rule entries, so form order and notification changes
			' always come last in the returned list.
			If Me.FormOrder <> otherFormVersion.FormOrder Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Form Order has been set to " & Me.FormOrder, "Form Order", Me.FormOrder, 33, Nothing, 0)
			End If

			If Me.IsEligibleForNotification <> otherFormVersion.IsEligibleForNotification Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Is Eligible for Notifications has been set to " & Me.IsEligibleForNotification, "Eligible for Notifications", Me.IsEligibleForNotification, 34, Nothing, 0)
			End If

			' VB's string <> treats Nothing and "" as equal, so switching between them is not
			' reported.
			If Me.NotificationMessage <> otherFormVersion.NotificationMessage Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Notification message has changed to '" & Me.NotificationMessage & "'", "Notification Message", Me.NotificationMessage, 35, Nothing, 0)
			End If

			' The three proof-of-mail checks pass "Notification Message" as the field name, the
			' same name used for the notification message entry.
			If Me.AIProofOfMail <> otherFormVersion.AIProofOfMail Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "AI Proof of Mail has changed to '" & Me.AIProofOfMail & "'", "Notification Message", Me.AIProofOfMail, 36, Nothing, 0)
			End If

			If Me.InsuredProofOfMail <> otherFormVersion.InsuredProofOfMail Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Insured Proof of Mail has changed to '" & Me.InsuredProofOfMail & "'", "Notification Message", Me.InsuredProofOfMail, 37, Nothing, 0)
			End If

			If Me.ThirdPartyDesigneeProofOfMail <> otherFormVersion.ThirdPartyDesigneeProofOfMail Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Third Party Designee Proof of Mail has changed to '" & Me.ThirdPartyDesigneeProofOfMail & "'", "Notification Message", Me.ThirdPartyDesigneeProofOfMail, 38, Nothing, 0)
			End If

			If Me.IsCreateBill <> otherFormVersion.IsCreateBill Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Create Bill has been set to " & Me.IsCreateBill, "Is Create Bill", Me.IsCreateBill, 39, Nothing, 0)
			End If

			' The Edocs type is reported as its raw id, with no enum name lookup.
			If Me.EdocsTypeId <> otherFormVersion.EdocsTypeId Then
				Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changesList, "Edocs type has been changed to " & Me.EdocsTypeId, "Edocs Type", Me.EdocsTypeId, 40, Nothing, 0)
			End If

			' The list is never Nothing. On the diff path it holds at least the Changed header.
			Return changesList
		End Function

	End Class
End Namespace
