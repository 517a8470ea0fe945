' Bundles ten typed collections of related objects (companies, states, LOBs, users, agencies,
' policy term versions, producers, quote sources, queues and data fill submits) into one
' InsObject. Each collection property creates its collection the first time it is read, and each
' write goes through the inherited SetFieldValue. Children exposes the same ten collections by
' name, using a getter and a setter delegate for each. None of the collection fields has a
' DataMember, so the data contract serializer writes none of them. Binary serialization does write
' the collection fields, but it skips the cached Children map, which is rebuilt on its next read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy

Namespace Objects.Transactions

''' <summary>
''' There is one KnownType for the element type of each of the ten collection properties below, and
''' they follow the same order as the properties.
''' </summary>
<Serializable()> _
<DataContract([Namespace]:="http://schemas.vendor.example/common/objects/1.0")> _
<KnownType(GetType(Company))> _
<KnownType(GetType(State))> _
<KnownType(GetType(LOB))> _
<KnownType(GetType(User))> _
<KnownType(GetType(Agency))> _
<KnownType(GetType(PolicyTermVersion))> _
<KnownType(GetType(AgencyProducer))> _
<KnownType(GetType(QuoteSource))> _
<KnownType(GetType(WfQueue))> _
<KnownType(GetType(DataFillSubmit))> _
Public Class SubmitAppInfo
    Inherits InsObject

    'Since SubmitAppInfo is only sent from matrix to dps, these objects are not XML serialized.
    <NonSerialized()> Private m_Children As Children(Of SubmitAppInfo)

    ''' <summary>
    ''' The constructor is empty, so every collection field starts as Nothing and is only allocated
    ''' when its property getter is first read.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Property Companys As InsCollection(Of Company)
        Get
            ' Reading the property creates and stores an empty collection without calling
            ' SetFieldValue, so the getter never returns Nothing. If Nothing is assigned through
            ' the setter, the next read creates a new empty collection. The other nine properties
            ' follow the same pattern.
            If m_Companys Is Nothing Then m_Companys = New InsCollection(Of Company)
            Return m_Companys
        End Get
        Set(Value As InsCollection(Of Company))
            ' The setter passes the field, the new value, the property name and False to
            ' SetFieldValue. The name string is the same one used for this collection's Children
            ' entry below.
            SetFieldValue(Of InsCollection(Of Company))(m_Companys, Value, "Companys", False)
        End Set
    End Property
    Private m_Companys As InsCollection(Of Company)

    Public Property States As InsCollection(Of State)
        Get
            If m_States Is Nothing Then m_States = New InsCollection(Of State)
            Return m_States
        End Get
        Set(Value As InsCollection(Of State))
            SetFieldValue(Of InsCollection(Of State))(m_States, Value, "States", False)
        End Set
    End Property
    Private m_States As InsCollection(Of State)

    Public Property LOBs As InsCollection(Of LOB)
        Get
            If m_LOBs Is Nothing Then m_LOBs = New InsCollection(Of LOB)
            Return m_LOBs
        End Get
        Set(Value As InsCollection(Of LOB))
            SetFieldValue(Of InsCollection(Of LOB))(m_LOBs, Value, "LOBs", False)
        End Set
    End Property
    Private m_LOBs As InsCollection(Of LOB)

    Public Property Users As InsCollection(Of User)
        Get
            If m_Users Is Nothing Then m_Users = New InsCollection(Of User)
            Return m_Users
        End Get
        Set(Value As InsCollection(Of User))
            SetFieldValue(Of InsCollection(Of User))(m_Users, Value, "Users", False)
        End Set
    End Property
    Private m_Users As InsCollection(Of User)

    Public Property Agencys As InsCollection(Of Agency)
        Get
            If m_Agencys Is Nothing Then m_Agencys = New InsCollection(Of Agency)
            Return m_Agencys
        End Get
        Set(Value As InsCollection(Of Agency))
            SetFieldValue(Of InsCollection(Of Agency))(m_Agencys, Value, "Agencys", False)
        End Set
    End Property
    Private m_Agencys As InsCollection(Of Agency)

    Public Property PolicyTermVersions As InsCollection(Of PolicyTermVersion)
        Get
            If m_PolicyTermVersions Is Nothing Then m_PolicyTermVersions = New InsCollection(Of PolicyTermVersion)
            Return m_PolicyTermVersions
        End Get
        Set(Value As InsCollection(Of PolicyTermVersion))
            SetFieldValue(Of InsCollection(Of PolicyTermVersion))(m_PolicyTermVersions, Value, "PolicyTermVersions", False)
        End Set
    End Property
    Private m_PolicyTermVersions As InsCollection(Of PolicyTermVersion)

    Public Property AgencyProducers As InsCollection(Of AgencyProducer)
        Get
            If m_AgencyProducers Is Nothing Then m_AgencyProducers = New InsCollection(Of AgencyProducer)
            Return m_AgencyProducers
        End Get
        Set(Value As InsCollection(Of AgencyProducer))
            SetFieldValue(Of InsCollection(Of AgencyProducer))(m_AgencyProducers, Value, "AgencyProducers", False)
        End Set
    End Property
    Private m_AgencyProducers As InsCollection(Of AgencyProducer)

    Public Property QuoteSources As InsCollection(Of QuoteSource)
        Get
            If m_QuoteSources Is Nothing Then m_QuoteSources = New InsCollection(Of QuoteSource)
            Return m_QuoteSources
        End Get
        Set(Value As InsCollection(Of QuoteSource))
            SetFieldValue(Of InsCollection(Of QuoteSource))(m_QuoteSources, Value, "QuoteSources", False)
        End Set
    End Property
    Private m_QuoteSources As InsCollection(Of QuoteSource)

    Public Property WfQueues As InsCollection(Of WfQueue)
        Get
            If m_WfQueues Is Nothing Then m_WfQueues = New InsCollection(Of WfQueue)
            Return m_WfQueues
        End Get
        Set(Value As InsCollection(Of WfQueue))
            SetFieldValue(Of InsCollection(Of WfQueue))(m_WfQueues, Value, "WfQueues", False)
        End Set
    End Property
    Private m_WfQueues As InsCollection(Of WfQueue)

    Public Property DataFillSubmits As InsCollection(Of DataFillSubmit)
        Get
            If m_DataFillSubmits Is Nothing Then m_DataFillSubmits = New InsCollection(Of DataFillSubmit)
            Return m_DataFillSubmits
        End Get
        Set(Value As InsCollection(Of DataFillSubmit))
            SetFieldValue(Of InsCollection(Of DataFillSubmit))(m_DataFillSubmits, Value, "DataFillSubmits", False)
        End Set
    End Property
    Private m_DataFillSubmits As InsCollection(Of DataFillSubmit)

    Public Overrides ReadOnly Property Children As Children
        Get
            ' The child map is built once per instance and cached in the NonSerialized field.
            ' After binary deserialization that field is Nothing again, so the first read rebuilds
            ' it from the current collections.
            If m_Children Is Nothing Then
                ' The map is constructed from the base class's Children before the ten collection
                ' entries are added.
                m_Children = New Children(Of SubmitAppInfo)(MyBase.Children)
                ' Each entry pairs a name with a getter and a setter lambda that take a
                ' SubmitAppInfo instance. The getter goes through the property, so fetching a
                ' child by name also triggers the lazy creation. A collection property with no
                ' entry here does not appear in Children.
                m_Children.Add(Of InsCollection(Of Company))("Companys", Function(x) x.Companys, Sub(x, y) x.Companys = y)
                m_Children.Add(Of InsCollection(Of State))("States", Function(x) x.States, Sub(x, y) x.States = y)
                m_Children.Add(Of InsCollection(Of LOB))("LOBs", Function(x) x.LOBs, Sub(x, y) x.LOBs = y)
                m_Children.Add(Of InsCollection(Of User))("Users", Function(x) x.Users, Sub(x, y) x.Users = y)
                m_Children.Add(Of InsCollection(Of Agency))("Agencys", Function(x) x.Agencys, Sub(x, y) x.Agencys = y)
                m_Children.Add(Of InsCollection(Of PolicyTermVersion))("PolicyTermVersions", Function(x) x.PolicyTermVersions, Sub(x, y) x.PolicyTermVersions = y)
                m_Children.Add(Of InsCollection(Of AgencyProducer))("AgencyProducers", Function(x) x.AgencyProducers, Sub(x, y) x.AgencyProducers = y)
                m_Children.Add(Of InsCollection(Of QuoteSource))("QuoteSources", Function(x) x.QuoteSources, Sub(x, y) x.QuoteSources = y)
                m_Children.Add(Of InsCollection(Of WfQueue))("WfQueues", Function(x) x.WfQueues, Sub(x, y) x.WfQueues = y)
                m_Children.Add(Of InsCollection(Of DataFillSubmit))("DataFillSubmits", Function(x) x.DataFillSubmits, Sub(x, y) x.DataFillSubmits = y)
            End If
            Return m_Children
        End Get
    End Property

    ''' <summary>
    ''' These serializer callbacks run at their named stages but have empty bodies, so they change
    ''' no state.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub

End Class
End Namespace
