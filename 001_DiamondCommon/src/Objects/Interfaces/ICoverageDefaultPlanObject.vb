Imports Diamond.Common.Objects.Interfaces


Namespace Objects.Interfaces
    ''' <summary>
    ''' Sets up the common properties needed for plan default classes
    ''' </summary>
    Public Interface ICoverageDefaultPlanObject
        Inherits IPolicyConfigurationObject

        ''' <summary>
        ''' This is an Integer id, so an unset plan reads as 0.
        ''' </summary>
        Property CoverageDefaultPlanId() As Integer

    End Interface
End Namespace
