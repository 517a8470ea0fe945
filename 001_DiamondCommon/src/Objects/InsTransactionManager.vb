' Declares the non-generic base for the transaction managers and the Add and Edit modes that a
' transaction records.
Imports Ralrolor.RuleEngine.Common
Imports Diamond.Common.Diagnostics

Namespace Objects
    <Serializable()> _
    Public MustInherit Class InsTransactionManager
        Protected Sub New()
        End Sub
        Public Enum ModeType
            [Add] = 0
            [Edit]
        End Enum
    End Class
End Namespace
