' Mirrors the policy configuration contract, but types ActionTypeId with the Enums.Configuration
' ActionType instead.
Namespace Objects.Interfaces
    Public Interface IPortalConfigurationObject
        Inherits IInsTableObject

        Property ActionTypeId As Enums.Configuration.ActionType
    End Interface
End Namespace
