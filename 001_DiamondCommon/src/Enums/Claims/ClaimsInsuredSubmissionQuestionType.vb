' Lists question input kinds, numbered from 0 in the order written, with Date bracketed as a
' keyword.
Imports System.Runtime.Serialization

Namespace Enums.Claims
	<Serializable(), DataContract(Name:="ClaimsInsuredSubmissionQuestionType")> _
	Public Enum ClaimsInsuredSubmissionQuestionType
		NA
		Textbox
		Combo
		Radio
		[Date]
    End Enum
End Namespace
