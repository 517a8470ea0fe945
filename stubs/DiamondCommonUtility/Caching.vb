' Stands in for the cache monitor types of the outside utility library Diamond.Common.Utility (not in
' this repository, and no registry serves it): what the utility service's GetCacheMonitorEditions
' response carries.
Imports System.Runtime.Serialization

Namespace Caching

    ''' <summary>The cache editions a server reports: edition number per cache id, under its monitor settings.</summary>
    Public Interface ICacheEditionInfo
        Property Configuration As CacheMonitorConfiguration
        Property Editions As Dictionary(Of Integer, Integer)
    End Interface

    ''' <summary>The settings of a cache monitor; its callers read no member of it.</summary>
    <DataContract()>
    Public Class CacheMonitorConfiguration
    End Class

End Namespace
