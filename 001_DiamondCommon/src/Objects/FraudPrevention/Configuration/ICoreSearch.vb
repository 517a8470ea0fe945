Imports Diamond.Common.Enums.FraudPrevention
Imports Diamond.Common.Objects.Interfaces
Imports System.Collections.Generic

Namespace Objects.FraudPrevention.Configuration

    ''' <summary>
    ''' Represents general data that applies to all search types
    ''' </summary>
    Public Interface ICoreSearch
        Inherits IInsObject

        ''' <summary>
        ''' Gets or sets whether or not the search is active
        ''' </summary>
        Property Active() As Boolean

        ''' <summary>
        ''' The maximum number of seconds that the search command can run before it times out.
        ''' </summary>
        Property CommandTimeout() As Short

        ''' <summary>
        ''' Gets or sets a collection of the different categories and then those categories 
        ''' results and their actions (ie Black, White, Grey).
        ''' </summary>
        Property ResultConfigurations() As List(Of SearchResult)

        ''' <summary>
        ''' Gets or sets what triggers the report to be shown on the policy
        ''' </summary>
        Property SearchTriggerTypeId() As SearchTriggerType

    End Interface
End Namespace
