Imports Diamond.Common.Objects.Interfaces


Namespace Objects.Interfaces
    ''' <summary>
    ''' This adds only Applied on top of IPDetObjWithCoverage. What Applied means depends on the
    ''' implementing class.
    ''' </summary>
    Public Interface ICoverageDefaultPlanRiskWithCoverage
        Inherits IPDetObjWithCoverage

        ''' <summary>
        ''' The Applied property could represent if the coverage value should be carried forward from the
        ''' Default Coverage object to the Coverage object on a policy, the underwriting question answered "yes"
        ''' or not, etc.  In some instances this will represent the status of if a Default Coverage record 
        ''' "has been" applied to a policy (ie after a New Business transaction).
        ''' </summary>
        Property Applied() As Boolean
    End Interface
End Namespace
