' Holds a rule engine RuleBase together with company, state and Lob ids.
Imports Ralrolor.RuleEngine.Common

Namespace Composer.Objects
	<Serializable()>
	Public Class RuleBaseData
		Public Property Rule As RuleBase
		Public Property CompanyId As Integer
		Public Property StateId As Integer
		Public Property LobId As Integer
	End Class
End Namespace
