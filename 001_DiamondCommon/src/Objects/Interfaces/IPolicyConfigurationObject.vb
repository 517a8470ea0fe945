' Marks a table object with a settable ActionTypeId typed by the imported policy Configuration
' enum.
Imports Diamond.Common.Enums.Policy.Configuration

Namespace Objects.Interfaces
    Public Interface IPolicyConfigurationObject
        Inherits IInsTableObject

        Property ActionTypeId As ActionType
    End Interface
End Namespace
