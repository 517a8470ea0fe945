' Defines the agency group entity, the types that describe its place in a group hierarchy, and
' several small agency records that map fields to database columns through DataField attributes
' and to data-contract members through DataMember attributes. Each property setter passes the
' write, with the property name, to the base class's SetFieldValue or SetFieldValue2.
' AgencyGroup.GetRelationshipInfo takes a flat list of groups and follows ParentAgencyGroupId
' links upward to the topmost parent and downward level by level. It returns the related ids with
' signed depths as AgencyGroupRelationshipInfoItem entries inside an AgencyGroupRelationshipInfo.
' Three classes share serialization hooks that drop a blank Description before writing and turn a
' missing one into an empty string.
Imports Ralrolor.RuleEngine.Common
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

    <Serializable(), _
    System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("connection_company", "AgencyGroup", "agencygroup_id", "agencygroup_id"), _
    Entity("", "AgencyGroupAddressLink", "", "", True, False, False, False, False)> _
    Partial Public Class AgencyGroup
        Inherits Entity

#Region " Class Members "

        ''' <summary>
        ''' A Description that is Nothing, empty or only whitespace is set to Nothing before
        ''' writing, so with EmitDefaultValue False the member is left out of the output instead of
        ''' carrying blank text.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing

        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' Undoes the Nothing set by the OnSerializing hook once writing is done. Because it
            ' only sees Nothing, a description of "   " is String.Empty on this object afterwards,
            ' not its original spaces.
            If m_Description Is Nothing Then m_Description = String.Empty

        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' A payload without a Description member leaves the field Nothing, so it is replaced
            ' with String.Empty and readers get a string after deserializing.
            If m_Description Is Nothing Then m_Description = String.Empty

        End Sub

#End Region

#Region " Class Properties "

        ''' <summary>
        ''' FindRelatives matches this id against other groups' ParentAgencyGroupId, and every
        ''' lookup there skips any group whose id equals this one.
        ''' </summary>
        <DataField("agencygroup_id"), System.Runtime.Serialization.DataMember(Name:="AgencyGroupId", EmitDefaultValue:=False)> Protected m_AgencyGroupId As Integer
        Public Property AgencyGroupId() As Integer
            Get
                Return m_AgencyGroupId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(m_AgencyGroupId, value, "AgencyGroupId", True)
            End Set
        End Property

        <DataField("description"), System.Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                MyBase.SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        <DataField("groupaddressexists"), System.Runtime.Serialization.DataMember(Name:="GroupAddressExists", EmitDefaultValue:=False)> Protected m_GroupAddressExists As Boolean
        Public Property GroupAddressExists() As Boolean
            Get
                Return m_GroupAddressExists
            End Get
            Set(value As Boolean)
                MyBase.SetFieldValue(m_GroupAddressExists, value, "GroupAddressExists", True)
            End Set
        End Property

        <DataField("bulk_check"), System.Runtime.Serialization.DataMember(Name:="BulkCheck", EmitDefaultValue:=False)> Protected m_BulkCheck As Boolean
        Public Property BulkCheck() As Boolean
            Get
                Return m_BulkCheck
            End Get
            Set(value As Boolean)
                MyBase.SetFieldValue(m_BulkCheck, value, "BulkCheck", True)
            End Set
        End Property

        <DataField("commission_agencygroup_id"), System.Runtime.Serialization.DataMember(Name:="CommissionAgencyGroupId", EmitDefaultValue:=False)> Protected m_CommissionAgencyGroupId As Integer
        Public Property CommissionAgencyGroupId() As Integer
            Get
                Return m_CommissionAgencyGroupId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue2(m_CommissionAgencyGroupId, value, "CommissionAgencyGroupId", True)
            End Set
        End Property

        <DataField("exclude_from_commission_hierarchy"), System.Runtime.Serialization.DataMember(Name:="ExcludeFromCommissionHierarchy", EmitDefaultValue:=False)> Protected m_ExcludeFromCommissionHierarchy As Boolean
        Public Property ExcludeFromCommissionHierarchy() As Boolean
            Get
                Return m_ExcludeFromCommissionHierarchy
            End Get
            Set(value As Boolean)
                MyBase.SetFieldValue2(m_ExcludeFromCommissionHierarchy, value, "ExcludeFromCommissionHierarchy", True)
            End Set
        End Property

        ''' <summary>
        ''' FindRelatives reads only this id, never the ParentAgencyGroup object. A value of 0 or
        ''' less means there is no parent. A value equal to the group's own id marks a self-parented
        ''' group: it ends the upward walk and is never taken as a descendant.
        ''' </summary>
        <DataField("parent_agencygroup_id"), System.Runtime.Serialization.DataMember(Name:="ParentAgencyGroupId", EmitDefaultValue:=False)> Protected m_ParentAgencyGroupId As Integer
        Public Property ParentAgencyGroupId() As Integer
            Get
                Return m_ParentAgencyGroupId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue2(m_ParentAgencyGroupId, value, "ParentAgencyGroupId", True)
            End Set
        End Property

        ''' <summary>
        ''' Object form of the parent. Nothing in this class keeps it in step with
        ''' ParentAgencyGroupId, so setting one leaves the other unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ParentAgencyGroup", EmitDefaultValue:=False)> _
        Protected m_ParentAgencyGroup As AgencyGroup
        Public Property ParentAgencyGroup() As AgencyGroup
            Get
                Return m_ParentAgencyGroup
            End Get
            Set(value As AgencyGroup)
                MyBase.SetFieldValue2(m_ParentAgencyGroup, value, "ParentAgencyGroup", True)
            End Set
        End Property

        ''' <summary>
        ''' There is no setter, and the class never writes this field, so its value comes only from
        ''' whatever fills it, such as deserialization of the PrimaryAgencyExists member.
        ''' </summary>
        <DataField("primary_agency_exists", True), System.Runtime.Serialization.DataMember(Name:="PrimaryAgencyExists", EmitDefaultValue:=False)> Protected m_PrimaryAgencyExists As Boolean
        Public ReadOnly Property PrimaryAgencyExists() As Boolean
            Get
                Return m_PrimaryAgencyExists
            End Get
        End Property

        ''' <summary>
        ''' The PrimaryAgencyExists flag does not change when this object is set or cleared.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PrimaryAgency", EmitDefaultValue:=False)> _
        Protected m_PrimaryAgency As Agency
        Public Property PrimaryAgency() As Agency
            Get
                Return m_PrimaryAgency
            End Get
            Set(value As Agency)
                MyBase.SetFieldValue(m_PrimaryAgency, value, "PrimaryAgency", True)
            End Set
        End Property

        <DataField("print_agencygroup_id"), System.Runtime.Serialization.DataMember(Name:="PrintAgencyGroupId", EmitDefaultValue:=False)> Protected m_PrintAgencyGroupId As Integer
        ''' <summary>
        ''' The list of print agencies is kept separately from PrintAgencyGroupId; nothing here
        ''' derives one from the other.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PrintAgencies", EmitDefaultValue:=False)>
        Protected m_PrintAgencies As InsCollection(Of Agency)
        Public Property PrintAgencyGroupId() As Integer
            Get
                Return m_PrintAgencyGroupId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue2(m_PrintAgencyGroupId, value, "PrintAgencyGroupId", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter never returns Nothing. When the field is empty on first read, it creates an
        ''' empty collection and stores it straight into the field without going through
        ''' SetFieldValue2. Only the setter sends the change through the base class.
        ''' </summary>
        Public Property PrintAgencies() As InsCollection(Of Agency)
            Get
                If m_PrintAgencies Is Nothing Then
                    m_PrintAgencies = New InsCollection(Of Agency)()
                End If
                Return m_PrintAgencies
            End Get
            Set(value As InsCollection(Of Agency))
                MyBase.SetFieldValue2(m_PrintAgencies, value, "PrintAgencies", True)
            End Set
        End Property

#End Region

#Region " Class Methods "

        ''' <summary>
        ''' Both lists start empty from the AgencyGroupRelationshipInfo constructor and are filled
        ''' in place. Example with this group 10 (parent 5), 5 (parent 2), 2 (parent 0), 11 (parent
        ''' 10) and 12 (parent 11): Ancestors become (5,-1),(2,-2) and Descendants become
        ''' (11,1),(12,2).
        ''' </summary>
        Public Function GetRelationshipInfo(groups As IList(Of AgencyGroup)) As AgencyGroupRelationshipInfo

            Dim result As New AgencyGroupRelationshipInfo(AgencyGroupId)

            ' Search for the parent and walk "up" the stack to the topmost parent
            Me.FindRelatives(groups, AgencyGroupRelationshipInfo.RelationshipType.Ancestor, result.Ancestors)

            ' Find all child that use this item
            Me.FindRelatives(groups, AgencyGroupRelationshipInfo.RelationshipType.Descendant, result.Descendants)

            Return result

        End Function

        ''' <summary>
        ''' Appends to the given list rather than returning a new one. Ancestors are found one
        ''' parent at a time by id, with depth counting down from -1. Descendants are found level by
        ''' level, with depth counting up from 1. Both is the only value that runs both blocks in
        ''' one call.
        ''' </summary>
        Private Sub FindRelatives(groups As IList(Of AgencyGroup), relationshipTypeId As AgencyGroupRelationshipInfo.RelationshipType, list As IList(Of AgencyGroupRelationshipInfoItem))

            ' When SafeCount is 0 nothing is added, and the caller's lists stay empty.
            If groups.SafeCount > 0 Then
                ' Find the parent and walk "up" the stack to the topmost parent
                If relationshipTypeId.Matches(AgencyGroupRelationshipInfo.RelationshipType.Ancestor, AgencyGroupRelationshipInfo.RelationshipType.Both) Then
                    Dim index As Integer = 0
                    ' Finds the direct parent. The lookup yields Nothing when ParentAgencyGroupId
                    ' is 0 or less, or when it points at this group itself.
                    Dim parent As AgencyGroup = groups.FirstOrDefault(Function(x) x.AgencyGroupId <> Me.AgencyGroupId AndAlso x.AgencyGroupId = Me.ParentAgencyGroupId AndAlso Me.ParentAgencyGroupId > 0)

                    While parent IsNot Nothing
                        If parent IsNot Nothing Then
                            ' Decremented before the add, so the nearest parent gets depth -1, its
                            ' parent -2, and so on.
                            index -= 1
                            list.Add(New AgencyGroupRelationshipInfoItem(parent.AgencyGroupId, index, AgencyGroupRelationshipInfo.RelationshipType.Ancestor))
                        End If

                        ' A group whose parent id is its own id is still added, but the walk stops
                        ' there instead of finding that same group again.
                        If parent.AgencyGroupId <> parent.ParentAgencyGroupId Then
                            ' FirstOrDefault runs immediately, so reassigning parent inside its
                            ' own lambda is read before the change. The walk ends when the next id
                            ' is 0 or less, is missing from groups, or is this group's id.
                            parent = groups.FirstOrDefault(Function(x) x.AgencyGroupId <> Me.AgencyGroupId AndAlso x.AgencyGroupId = parent.ParentAgencyGroupId AndAlso parent.ParentAgencyGroupId > 0)
                        Else
                            parent = Nothing
                        End If
                    End While
                End If

                If relationshipTypeId.Matches(AgencyGroupRelationshipInfo.RelationshipType.Descendant, AgencyGroupRelationshipInfo.RelationshipType.Both) Then
                    Dim index As Integer = 0
                    ' First level: groups whose parent is this group, leaving out this group and
                    ' any self-parented group.
                    Dim children = groups.Where(Function(ag) ag.AgencyGroupId <> Me.AgencyGroupId AndAlso ag.AgencyGroupId <> ag.ParentAgencyGroupId AndAlso ag.ParentAgencyGroupId = Me.AgencyGroupId)

                    ' children is a lazy Where query over groups, so Any and the For Each below
                    ' each run it again.
                    While children.Any
                        ' Every group found on the same level gets the same depth: 1 for direct
                        ' children, 2 for their children, and so on.
                        index += 1
                        ' These are the ids found on this level. The next level is every group
                        ' whose parent is one of them, other than this group or a self-parented one.
                        Dim parentIds As New List(Of Integer)
                        For Each child In children
                            ' 1 Then 2 (deeper) Then 3 (even deeper) Then ...
                            list.Add(New AgencyGroupRelationshipInfoItem(child.AgencyGroupId, index, AgencyGroupRelationshipInfo.RelationshipType.Descendant))
                            parentIds.Add(child.AgencyGroupId)
                        Next
                        ' Builds the next level from the ids gathered on this one. Example: if
                        ' level 1 found 11 and 13, this selects every group whose parent is 11 or
                        ' 13. The loop ends when a level comes back empty.
                        children = groups.Where(Function(ag) ag.AgencyGroupId <> Me.AgencyGroupId AndAlso ag.AgencyGroupId <> ag.ParentAgencyGroupId AndAlso parentIds.Contains(ag.ParentAgencyGroupId))
                    End While
                End If
            End If

        End Sub

        ''' <summary>
        ''' Example: "Id:10 Main (Parent Id: 5)(new)". A group that is neither new nor changed gets
        ''' Nothing for the last placeholder, which formats as nothing, so the text ends after the
        ''' parent id.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("Id:{0} {1} (Parent Id: {2}){3}", AgencyGroupId, Description, ParentAgencyGroupId, If(MyBase.IsNew, "(new)", If(IsChanged, "(changed)", Nothing)))
        End Function

#End Region

    End Class

    ''' <summary>
    ''' Result of GetRelationshipInfo: the id of the group asked about, plus separate lists of
    ''' ancestor and descendant items. The KnownType attribute lists the item type for data-contract
    ''' serialization.
    ''' </summary>
    <Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
     System.Runtime.Serialization.KnownType(GetType(AgencyGroupRelationshipInfoItem))>
    Public NotInheritable Class AgencyGroupRelationshipInfo

#Region " Class Members "

        ''' <summary>
        ''' Passed to FindRelatives to choose which direction to search. Both is the middle value,
        ''' so a request for Both runs the ancestor and descendant blocks.
        ''' </summary>
        <Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
        Public Enum RelationshipType
            ''' <summary>
            ''' EnumMember writes each value as its numeric text, so payloads carry "0", "1" or "2"
            ''' rather than the member names.
            ''' </summary>
            <System.Runtime.Serialization.EnumMember(Value:="0")>
            Ancestor = 0

            <System.Runtime.Serialization.EnumMember(Value:="1")>
            Both

            <System.Runtime.Serialization.EnumMember(Value:="2")>
            Descendant
        End Enum

#End Region

#Region " Class Properties "

        ''' <summary>
        ''' Filled by FindRelatives with negative depths, nearest parent first.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property Ancestors As List(Of AgencyGroupRelationshipInfoItem)

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property AgencyGroupId As Integer

        ''' <summary>
        ''' Filled by FindRelatives level by level with positive depths, shallowest level first.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property Descendants As List(Of AgencyGroupRelationshipInfoItem)

#End Region

#Region " Class Methods "

        ''' <summary>
        ''' Both constructors create empty lists, so FindRelatives and ToString can use them without
        ''' checking for Nothing.
        ''' </summary>
        Public Sub New()
            Me.Ancestors = New List(Of AgencyGroupRelationshipInfoItem)
            Me.Descendants = New List(Of AgencyGroupRelationshipInfoItem)
        End Sub

        ''' <summary>
        ''' GetRelationshipInfo uses this constructor with the id of the group it is called on.
        ''' </summary>
        Public Sub New(agencyGroupId As Integer)
            Me.Ancestors = New List(Of AgencyGroupRelationshipInfoItem)
            Me.Descendants = New List(Of AgencyGroupRelationshipInfoItem)
            Me.AgencyGroupId = agencyGroupId
        End Sub

        Public Overrides Function ToString() As String
            ' Reports only the list sizes. Example: "Id:10 Ancestors: 2 Descendants: 3".
            Return String.Format("Id:{0} Ancestors: {1} Descendants: {2}", AgencyGroupId, Ancestors.Count, Descendants.Count)
        End Function

#End Region

    End Class

    ''' <summary>
    ''' One related group found by FindRelatives: its id, its signed distance from the starting
    ''' group, and which direction it was found in.
    ''' </summary>
    <Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public NotInheritable Class AgencyGroupRelationshipInfoItem

#Region " Class Properties "

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property AgencyGroupId As Integer

        ''' <summary>
        ''' Negative for ancestors (-1 is the direct parent) and positive for descendants (1 is a
        ''' direct child). FindRelatives never produces 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property Depth As Integer

        ''' <summary>
        ''' Ancestor is 0, the default, so with EmitDefaultValue False an ancestor item is written
        ''' without this member and reads back as Ancestor.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property RelationshipTypeId As AgencyGroupRelationshipInfo.RelationshipType

#End Region

#Region " Class Methods "

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Calls the empty constructor first, then sets all three values. FindRelatives uses this
        ''' form for every item it adds.
        ''' </summary>
        Public Sub New(agencyGroupId As Integer, depth As Integer, relationshipTypeId As AgencyGroupRelationshipInfo.RelationshipType)
            Me.New()
            Me.AgencyGroupId = agencyGroupId
            Me.Depth = depth
            Me.RelationshipTypeId = relationshipTypeId
        End Sub

        Public Overrides Function ToString() As String
            Return String.Format("Id:{0} Depth: {1} RelationshipTypeId: {2}", AgencyGroupId, Depth, RelationshipTypeId)
        End Function

#End Region

    End Class

    ''' <summary>
    ''' Link row tying an agency and a name-address source to an address. The DataTable attribute
    ''' lists all three field columns together.
    ''' </summary>
    <Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "AgencyAddressLink", "", "agency_id,nameaddresssource_id,address_id")> _
    Public Class AgencyAddressLnk
        Inherits InsTableObject

#Region " Class Properties "

        ''' <summary>
        ''' The serialized member name is AgencyrId, which is spelled differently from the property,
        ''' so payloads must use that spelling for this value.
        ''' </summary>
        <DataField("agency_id"), System.Runtime.Serialization.DataMember(Name:="AgencyrId", EmitDefaultValue:=False)> Protected m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        <DataField("nameaddresssource_id"), System.Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer
        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        <DataField("address_id"), System.Runtime.Serialization.DataMember(Name:="AddressId", EmitDefaultValue:=False)> Protected m_AddressId As Integer
        Public Property AddressId() As Integer
            Get
                Return m_AddressId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(m_AddressId, value, "AddressId", True)
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Holds the three ids that identify an agency email link. It carries no DataTable attribute,
    ''' unlike AgencyAddressLnk.
    ''' </summary>
    <Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class DeleteEmail
        Inherits InsObject


#Region " Class Properties "

        ''' <summary>
        ''' Integer ids here use EmitDefaultValue False, so a 0 id is left out of the serialized
        ''' output and reads back as 0.
        ''' </summary>
        <DataField("agency_id"), System.Runtime.Serialization.DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        <DataField("nameaddresssource_id"), System.Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer
        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        <DataField("email_id"), System.Runtime.Serialization.DataMember(Name:="EmailId", EmitDefaultValue:=False)> Protected m_EmailId As Integer
        Public Property EmailId() As Integer
            Get
                Return m_EmailId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(m_EmailId, value, "EmailId", True)
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Identifies an agency line-of-business entry by agency, company, state and line ids, each
    ''' held as an IdValue.
    ''' </summary>
    <Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class DeleteLob
        Inherits InsObject


#Region " Class Properties "

        ''' <summary>
        ''' The fields in this class are Private rather than Protected, so derived classes can reach
        ''' them only through the properties.
        ''' </summary>
        <DataField("agency_id"), System.Runtime.Serialization.DataMember(Name:="AgencyID", EmitDefaultValue:=False)> Private m_AgencyID As IdValue
        Public Property AgencyID As IdValue
            Get
                Return m_AgencyID
            End Get
            Set(value As IdValue)
                MyBase.SetFieldValue(m_AgencyID, value, "AgencyID", True)
            End Set
        End Property

        <DataField("company_id"), System.Runtime.Serialization.DataMember(Name:="CompanyID", EmitDefaultValue:=False)> Private m_CompanyID As IdValue
        Public Property CompanyID As IdValue
            Get
                Return m_CompanyID
            End Get
            Set(value As IdValue)
                MyBase.SetFieldValue(m_CompanyID, value, "CompanyID", True)
            End Set
        End Property

        <DataField("state_id"), System.Runtime.Serialization.DataMember(Name:="StateID", EmitDefaultValue:=False)> Private m_StateID As IdValue
        Public Property StateID As IdValue
            Get
                Return m_StateID
            End Get
            Set(value As IdValue)
                MyBase.SetFieldValue(m_StateID, value, "StateID", True)
            End Set
        End Property

        <DataField("lob_id"), System.Runtime.Serialization.DataMember(Name:="LobID", EmitDefaultValue:=False)> Private m_LobID As IdValue
        Public Property LobID As IdValue
            Get
                Return m_LobID
            End Get
            Set(value As IdValue)
                MyBase.SetFieldValue(m_LobID, value, "LobID", True)
            End Set
        End Property

#End Region

    End Class


    ''' <summary>
    ''' Link between an EFT account and an agency. Its DataTable attribute takes five arguments and
    ''' names both columns.
    ''' </summary>
    <Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "EFTAccountAgencyLink", "", "agency_id", "eftaccount_id")>
    Public Class EFTAccountAgencyLink
        Inherits InsObject

#Region " Class Properties "

        ''' <summary>
        ''' The field is spelled m_EftaccountId, but the property and the data member are
        ''' EftAccountId.
        ''' </summary>
        <DataField("eftaccount_id"), System.Runtime.Serialization.DataMember(Name:="EftAccountId", EmitDefaultValue:=False)> Protected m_EftaccountId As Integer
        Public Property EftAccountId As Integer
            Get
                Return m_EftaccountId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(m_EftaccountId, value, "EftAccountId", True)
            End Set
        End Property

        <DataField("agency_id"), System.Runtime.Serialization.DataMember(Name:="AgencyID", EmitDefaultValue:=False)> Protected m_AgencyID As Integer
        Public Property AgencyID() As Integer
            Get
                Return m_AgencyID
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(m_AgencyID, value, "AgencyID", True)
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Has the same three ids as DeleteEmail, mapped to the same columns and member names.
    ''' </summary>
    <Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class LoadAgencyEmailLink
        Inherits InsObject

#Region " Class Properties "

        <DataField("agency_id"), System.Runtime.Serialization.DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        <DataField("nameaddresssource_id"), System.Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer
        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        <DataField("email_id"), System.Runtime.Serialization.DataMember(Name:="EmailId", EmitDefaultValue:=False)> Protected m_EmailId As Integer
        Public Property EmailId() As Integer
            Get
                Return m_EmailId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(m_EmailId, value, "EmailId", True)
            End Set
        End Property


#End Region

    End Class

    ''' <summary>
    ''' Entity holding only its id. The DataFieldMissing attribute names added_date and
    ''' detailstatuscode_id for this table.
    ''' </summary>
    <Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "OtherCarrier", "othercarrier_id", "othercarrier_id"), Entity("", "", "", "", False, False, True, True, False)> _
    <DataFieldMissing("added_date", "detailstatuscode_id")>
    Public Class OtherCarrier
        Inherits Entity

#Region " Class Properties "

        <DataField("othercarrier_id"), System.Runtime.Serialization.DataMember(Name:="OtherCarrierId", EmitDefaultValue:=False)> Protected m_OtherCarrierId As Integer
        Public Property OtherCarrierId() As Integer
            Get
                Return m_OtherCarrierId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(m_OtherCarrierId, value, "OtherCarrierId", True)
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Id and description record. It is marked Serializable with no DataContract attribute, and
    ''' DebuggerStepThrough makes the debugger step over its code.
    ''' </summary>
    <Serializable(), DebuggerStepThrough()>
    Public Class Affiliation
        Inherits InsObject


#Region " Class Members "

        ''' <summary>
        ''' Uses the same Description handling as AgencyGroup: blank text becomes Nothing while
        ''' being written, then String.Empty afterwards or when missing on read.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
#End Region

#Region " Class Properties "


        <DataField("affiliation_id"), System.Runtime.Serialization.DataMember(Name:="AffiliationID", EmitDefaultValue:=False)> Protected m_AffiliationID As IdValue
        Public Property AffiliationID As IdValue
            Get
                Return m_AffiliationID
            End Get
            Set(value As IdValue)
                MyBase.SetFieldValue(m_AffiliationID, value, "AffiliationID", True)
            End Set
        End Property

        ''' <summary>
        ''' Description is mapped to the dscr column here, unlike AgencyGroup's description column.
        ''' </summary>
        <DataField("dscr"), System.Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                MyBase.SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

#End Region

    End Class


    ''' <summary>
    ''' Transfer-type record with an id, a description and a status flag. It has the same
    ''' Serializable and DebuggerStepThrough markings and the same Description hooks as Affiliation.
    ''' </summary>
    <Serializable(), DebuggerStepThrough()>
    Public Class AgencyBookTransferType
        Inherits InsObject


#Region " Class Members "

        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
#End Region

#Region " Class Properties "


        <DataField("agencybooktransfertype_id"), System.Runtime.Serialization.DataMember(Name:="AgencyBookTransferTypeID", EmitDefaultValue:=False)> Protected m_AgencyBookTransferTypeID As Integer
        Public Property AgencyBookTransferTypeID As Integer
            Get
                Return m_AgencyBookTransferTypeID
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(m_AgencyBookTransferTypeID, value, "AgencyBookTransferTypeID", True)
            End Set
        End Property

        <DataField("dscr"), System.Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                MyBase.SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' With EmitDefaultValue False, a False status is left out of serialized output and reads
        ''' back as False.
        ''' </summary>
        <DataField("status"), System.Runtime.Serialization.DataMember(Name:="Status", EmitDefaultValue:=False)> Protected m_Status As Boolean
        Public Property Status As Boolean
            Get
                Return m_Status
            End Get
            Set(value As Boolean)
                MyBase.SetFieldValue(m_Status, value, "Status", True)
            End Set
        End Property

#End Region

    End Class


End Namespace
