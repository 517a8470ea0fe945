' Holds a rule engine GenericRule together with company, state and Lob ids.
Imports Ralrolor.RuleEngine.Common

Namespace Composer.Objects
	<Serializable()>
	Public Class GenericRuleData
		Public Property Rule As GenericRule
		Public Property CompanyId As Integer
		Public Property StateId As Integer
		Public Property LobId As Integer
	End Class
End Namespace
