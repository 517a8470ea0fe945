Imports System.Runtime.Serialization

Namespace Objects.Policy.Configuration.CoverageDefaultPlans

    ''' <summary>
    ''' One coverage default plan of the PolicyConfigurationService CoverageDefaultPlan messages.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Plan
        Inherits InsObject

    End Class

End Namespace
