' Holds one agency group as a data-contract object serialized under the contract name
' PrintAgencyGroup. It carries the group id, the starting, parent and commission group ids, a
' commission-hierarchy exclusion flag, a linked Policy.Agency.AgencyGroup, and collections of
' member agencies and nested groups. Every property except PrintAgencyGroupId writes through the
' inherited SetFieldValue, passing its own name. Both collection getters create an empty
' collection on first read, so callers never get Nothing from them.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
<Serializable()> _
<DataContract(Name:="PrintAgencyGroup", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
<KnownType(GetType(Policy.Agency.Agency))> _
<KnownType(GetType(AgencyGroup))>
Partial Public Class AgencyGroup
    Inherits InsObject

    ''' <summary>
    ''' With EmitDefaultValue set to False, an id of zero is left out of the serialized contract.
    ''' The same holds for the integer fields below at zero and for ExcludeFromCommissionHierarchy
    ''' when False, so a reader sees those members as absent rather than zero or False.
    ''' </summary>
    <DataField("agencygroup_id", True)> <DataMember(Name:="AgencyGroupId", EmitDefaultValue:=False)> Private m_AgencyGroupId As Integer
    <DataMember(Name:="PolicyAgencyGroupObject", EmitDefaultValue:=False)> Private m_PolicyAgencyGroupObject As Policy.Agency.AgencyGroup
    ''' <summary>
    ''' These three ids and the flag are Protected rather than Private, so derived classes can read
    ''' and write them directly without going through the property setters and SetFieldValue.
    ''' </summary>
    <DataMember(Name:="StartingAgencyId", EmitDefaultValue:=False)> Protected m_StartingAgencyId As Integer
    <DataMember(Name:="ParentAgencyGroupId", EmitDefaultValue:=False)> Protected m_ParentAgencyGroupId As Integer
    <DataMember(Name:="CommissionAgencyGroupId", EmitDefaultValue:=False)> Protected m_CommissionAgencyGroupId As Integer
    <DataMember(Name:="ExcludeFromCommissionHierarchy", EmitDefaultValue:=False)> Protected m_ExcludeFromCommissionHierarchy As Boolean

#Region "Public Properties"
    Public Property AgencyGroupId() As Integer
        Get
            Return Me.m_AgencyGroupId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_AgencyGroupId, value, "AgencyGroupId")
        End Set
    End Property

    ''' <summary>
    ''' An empty collection is not the default value, so once a getter has created one it is written
    ''' to the contract even with no items. A field that was never read stays Nothing and is left
    ''' out.
    ''' </summary>
    <DataMember(Name:="AgencyCollection", EmitDefaultValue:=False)>
    Protected m_AgencyCollection As InsCollection(Of Policy.Agency.Agency)

    Public Property AgencyCollection As InsCollection(Of Policy.Agency.Agency)
        Get
            If m_AgencyCollection Is Nothing Then m_AgencyCollection = New InsCollection(Of Policy.Agency.Agency)
            Return m_AgencyCollection
        End Get
        Set(value As InsCollection(Of Policy.Agency.Agency))
            Me.SetFieldValue(m_AgencyCollection, value, "AgencyCollection")
        End Set
    End Property

    <DataMember(Name:="AgencyGroupCollection", EmitDefaultValue:=False)>
    Protected m_AgencyGroupCollection As InsCollection(Of AgencyGroup)

    ''' <summary>
    ''' Holds further AgencyGroup instances, so a group can contain nested groups; this is why
    ''' AgencyGroup itself is listed as a KnownType on the class.
    ''' </summary>
    Public Property AgencyGroupCollection As InsCollection(Of AgencyGroup)
        Get
            If m_AgencyGroupCollection Is Nothing Then m_AgencyGroupCollection = New InsCollection(Of AgencyGroup)
            Return m_AgencyGroupCollection
        End Get
        Set(value As InsCollection(Of AgencyGroup))
            Me.SetFieldValue(m_AgencyGroupCollection, value, "AgencyGroupCollection")
        End Set
    End Property

    Public Property PolicyAgencyGroupObject() As Policy.Agency.AgencyGroup
        Get
            Return m_PolicyAgencyGroupObject
        End Get
        Set(ByVal value As Policy.Agency.AgencyGroup)
            Me.SetFieldValue(m_PolicyAgencyGroupObject, value, "PolicyAgencyGroupObject")
        End Set
    End Property

    Public Property StartingAgencyId() As Integer
        Get
            Return m_StartingAgencyId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_StartingAgencyId, value, "StartingAgencyId")
        End Set
    End Property

    Public Property ParentAgencyGroupID() As Integer
        Get
            Return m_ParentAgencyGroupId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_ParentAgencyGroupId, value, "ParentAgencyGroupId")
        End Set
    End Property

    Public Property CommissionAgencyGroupId() As Integer
        Get
            Return m_CommissionAgencyGroupId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_CommissionAgencyGroupId, value, "CommissionAgencyGroupId")
        End Set
    End Property

    Public Property ExcludeFromCommissionHierarchy() As Boolean
        Get
            Return m_ExcludeFromCommissionHierarchy
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(m_ExcludeFromCommissionHierarchy, value, "ExcludeFromCommissionHierarchy")
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other properties, this is an auto-implemented property whose setter does not call
    ''' SetFieldValue. Its contract member name is simply the property name.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)>
    Public Property PrintAgencyGroupId As Integer
#End Region


End Class
End Namespace
