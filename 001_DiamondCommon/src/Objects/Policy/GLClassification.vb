' Holds one general-liability classification row of a policy image. Each scalar field maps to a
' column through DataField and to a contract member through DataMember, and each setter sends its
' change through the inherited SetFieldValue under that member name. Coverages and scheduled
' coverages hang off the row through link tables, and generic code reaches them through the lazily
' built Children map. The three serialization callbacks share the string fields: blank strings
' become Nothing just before writing so they are omitted, then return to String.Empty after
' writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
<Serializable()>
<KnownType(GetType(Coverage))>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "GLClassification", "",
           New String() {"policy_id", "policyimage_num", "glclassification_num"})>
<Entity("GLClassificationNameLink", "GLClassificationAddressLink", "GLClassificationPhoneLink",
            "GLClassificationEmailLink", False, True, True, True, True)>
Partial Public Class GLClassification
    Inherits InsPolicyEntity
    Implements IPDetObjWithUnitNum
    Implements IPDetObjWithPackagePartNum

    ''' <summary>
    ''' Row key within the policy image. The table key is policy_id, policyimage_num and this
    ''' column, and UnitNum is the only public accessor for it.
    ''' </summary>
    <DataField("glclassification_num")>
    <DataMember(Name:="GLClassificationNum", EmitDefaultValue:=False)>
    Protected m_GLClassificationNum As IdValue

    ''' <summary>
    ''' Returns the DataMember name of the unit-number field, so code working through
    ''' IPDetObjWithUnitNum can find that field by name. It must stay in step with the DataMember on
    ''' m_GLClassificationNum.
    ''' </summary>
    Function ParentUnitNumPropertyName() As String _
        Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
        Return "GLClassificationNum"
    End Function

    ''' <summary>
    ''' Returns the column name given in the DataField on m_GLClassificationNum. Renaming one
    ''' without the other breaks the pairing.
    ''' </summary>
    Function ParentUnitNumFieldName() As String Implements _
        IPDetObjWithUnitNum.ParentUnitNumFieldName
        Return "glclassification_num"
    End Function

    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
    End Sub

    ''' <summary>
    ''' Exposes the classification number through the unit-number interface instead of a property
    ''' named after the field.
    ''' </summary>
    Public Property UnitNum As IdValue _
        Implements IPDetObjWithUnitNum.UnitNum

        Get
            ' The IdValue is created on first read, so this getter never returns Nothing, even on
            ' an object read from a stream where the member was omitted.
            If m_GLClassificationNum Is Nothing Then
                m_GLClassificationNum = New IdValue
            End If
            Return m_GLClassificationNum
        End Get
        Set(ByVal value As IdValue)
            ' The change is reported under "GLClassificationNum", the DataMember name, not under
            ' the property name UnitNum.
            Me.SetFieldValue(Of IdValue)(m_GLClassificationNum, value, "GLClassificationNum", True)
        End Set
    End Property

    ''' <summary>
    ''' Strings start as String.Empty. Because EmitDefaultValue is False, a Nothing value is left
    ''' out of the output, and the OnSerializing callback relies on that.
    ''' </summary>
    <DataField("class_code")>
    <DataMember(Name:="ClassCode", EmitDefaultValue:=False)>
    Protected m_ClassCode As String = String.Empty

    <DataField("dscr")>
    <DataMember(Name:="ClassDescription", EmitDefaultValue:=False)>
    Protected m_ClassDescription As String = String.Empty

    ''' <summary>
    ''' Integer, Decimal and Boolean fields are also omitted when they hold 0 or False, and they
    ''' read back as 0 or False when absent.
    ''' </summary>
    <DataField("clmratingbase_id")>
    <DataMember(Name:="CLMRatingBaseId", EmitDefaultValue:=False)>
    Protected m_CLMRatingBaseId As Integer

    <DataField("clmsubsection_id")>
    <DataMember(Name:="CLMSubsectionId", EmitDefaultValue:=False)>
    Protected m_CLMSubsectionId As Integer

    <DataField("pma")>
    <DataMember(Name:="PMA", EmitDefaultValue:=False)>
    Protected m_PMA As String = String.Empty

    <DataField("noc")>
    <DataMember(Name:="NOC", EmitDefaultValue:=False)>
    Protected m_NOC As String = String.Empty

    <DataField("premium_base")>
    <DataMember(Name:="PremiumBase", EmitDefaultValue:=False)>
    Protected m_PremiumBase As String = String.Empty

    <DataField("premium_base_short")>
    <DataMember(Name:="PremiumBaseShort", EmitDefaultValue:=False)>
    Protected m_PremiumBaseShort As String = String.Empty

    <DataField("group_rate")>
    <DataMember(Name:="RateGroup", EmitDefaultValue:=False)>
    Protected m_RateGroup As String = String.Empty

    <DataField("class_limit")>
    <DataMember(Name:="ClassLimit", EmitDefaultValue:=False)>
    Protected m_ClassLimit As String = String.Empty

    <DataField("packagepart_num")>
    <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
    Protected m_PackagePartNum As Integer

    <DataField("premium_exposure")>
    <DataMember(Name:="PremiumExposure", EmitDefaultValue:=False)>
    Protected m_PremiumExposure As Decimal

    <DataField("comment")>
    <DataMember(Name:="Comment", EmitDefaultValue:=False)>
    Protected m_Comment As String = String.Empty

    <DataField("building_information")>
    <DataMember(Name:="BuildingInformation", EmitDefaultValue:=False)>
    Protected m_BuildingInformation As String = String.Empty

    <DataField("number_of_full_time_employees")>
    <DataMember(Name:="NumberOfFullTimeEmployees", EmitDefaultValue:=False)>
    Protected m_NumberOfFullTimeEmployees As Integer

    <DataField("number_of_part_time_employees")>
    <DataMember(Name:="NumberOfPartTimeEmployees", EmitDefaultValue:=False)>
    Protected m_NumberOfPartTimeEmployees As Integer

    ''' <summary>
    ''' Unlike the other string fields, NAICS and SIC have no initializer. They read as Nothing on a
    ''' new object until they are set or until a serialization callback replaces Nothing with
    ''' String.Empty.
    ''' </summary>
    <DataField("naics")>
    <DataMember(Name:="NAICS", EmitDefaultValue:=False)>
    Protected m_NAICS As String

    <DataField("sic")>
    <DataMember(Name:="SIC", EmitDefaultValue:=False)>
    Protected m_SIC As String

    <DataField("is_owner")>
    <DataMember(Name:="IsOwner", EmitDefaultValue:=False)>
    Protected m_IsOwner As Boolean

    <DataField("commodity_price_stabilization_factor")>
    <DataMember(Name:="CommodityPriceStabilizationFactor", EmitDefaultValue:=False)>
    Protected m_CommodityPriceStabilizationFactor As Decimal

    <DataField("ownertype_id")>
    <DataMember(Name:="OwnerTypeId", EmitDefaultValue:=False)>
    Protected m_OwnerTypeId As Integer

    <DataField("exclude_product_completed_ops")>
    <DataMember(Name:="ExcludeProductCompletedOps", EmitDefaultValue:=False)>
    Protected m_ExcludeProductCompletedOps As Boolean

    Public Property ClassCode As String
        Get
            Return m_ClassCode
        End Get
        Set(value As String)
            ' Every setter follows this pattern. It passes the backing field, the new value, the
            ' DataMember name and True to the inherited SetFieldValue, so the name string must
            ' match the DataMember.
            Me.SetFieldValue(Of String)(m_ClassCode, value, "ClassCode", True)
        End Set
    End Property

    Public Property ClassDescription As String
        Get
            Return m_ClassDescription
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_ClassDescription, value, "ClassDescription", True)
        End Set
    End Property

    Public Property CLMRatingBaseId As Integer
        Get
            Return m_CLMRatingBaseId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_CLMRatingBaseId, value, "CLMRatingBaseId", True)
        End Set
    End Property

    Public Property CLMSubsectionId As Integer
        Get
            Return m_CLMSubsectionId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_CLMSubsectionId, value, "CLMSubsectionId", True)
        End Set
    End Property

    Public Property PMA As String
        Get
            Return m_PMA
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_PMA, value, "PMA", True)
        End Set
    End Property

    Public Property NOC As String
        Get
            Return m_NOC
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_NOC, value, "NOC", True)
        End Set
    End Property

    Public Property PremiumBase As String
        Get
            Return m_PremiumBase
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_PremiumBase, value, "PremiumBase", True)
        End Set
    End Property

    Public Property PremiumBaseShort As String
        Get
            Return m_PremiumBaseShort
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_PremiumBaseShort, value, "PremiumBaseShort", True)
        End Set
    End Property

    Public Property RateGroup As String
        Get
            Return m_RateGroup
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_RateGroup, value, "RateGroup", True)
        End Set
    End Property

    Public Property ClassLimit As String
        Get
            Return m_ClassLimit
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_ClassLimit, value, "ClassLimit", True)
        End Set
    End Property

    ''' <summary>
    ''' Also implements IPDetObjWithPackagePartNum, so code typed to that interface reads and writes
    ''' m_PackagePartNum through this property.
    ''' </summary>
    Public Property PackagePartNum As Integer _
        Implements IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
        End Set
    End Property

    Public Property PremiumExposure As Decimal
        Get
            Return m_PremiumExposure
        End Get
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(m_PremiumExposure, value, "PremiumExposure", True)
        End Set
    End Property

    Public Property Comment As String
        Get
            Return m_Comment
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_Comment, value, "Comment", True)
        End Set
    End Property

    Public Property BuildingInformation As String
        Get
            Return m_BuildingInformation
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_BuildingInformation, value, "BuildingInformation", True)
        End Set
    End Property

    Public Property NumberOfFullTimeEmployees As Integer
        Get
            Return m_NumberOfFullTimeEmployees
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_NumberOfFullTimeEmployees, value, "NumberOfFullTimeEmployees", True)
        End Set
    End Property

    Public Property NumberOfPartTimeEmployees As Integer
        Get
            Return m_NumberOfPartTimeEmployees
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_NumberOfPartTimeEmployees, value, "NumberOfPartTimeEmployees", True)
        End Set
    End Property

    Public Property NAICS As String
        Get
            Return m_NAICS
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_NAICS, value, "NAICS", True)
        End Set
    End Property

    Public Property SIC As String
        Get
            Return m_SIC
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_SIC, value, "SIC", True)
        End Set
    End Property

    Public Property IsOwner As Boolean
        Get
            Return m_IsOwner
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsOwner, value, "IsOwner", True)
        End Set
    End Property

    Public Property CommodityPriceStabilizationFactor As Decimal
        Get
            Return m_CommodityPriceStabilizationFactor
        End Get
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(m_CommodityPriceStabilizationFactor, value, "CommodityPriceStabilizationFactor",
                                      True)
        End Set
    End Property

    Public Property OwnerTypeId As Integer
        Get
            Return m_OwnerTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_OwnerTypeId, value, "OwnerTypeId", True)
        End Set
    End Property

    Public Property ExcludeProductCompletedOps As Boolean
        Get
            Return m_ExcludeProductCompletedOps
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_ExcludeProductCompletedOps, value, "ExcludeProductCompletedOps", True)
        End Set
    End Property

    Public Overrides Property Name As Name
        Get
            ' Name is created on first read, so callers never get Nothing from it. Writes still go
            ' through the base class setter.
            If m_Name Is Nothing Then
                m_Name = New Name
            End If
            Return m_Name
        End Get
        Set(ByVal value As Name)
            MyBase.Name = value
        End Set
    End Property

    Public Overrides Property Address As Address
        Get
            ' Unlike Name, Address is returned as stored and can be Nothing.
            Return m_Address
        End Get
        Set(value As Address)
            MyBase.Address = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' Example: ClassCode "123" and ClassDescription "Repair" give "123 - Repair". With both
        ' strings empty the result is " - ".
        Return $"{ClassCode} - {ClassDescription}"
    End Function

    ''' <summary>
    ''' The link-table attribute names the table that joins this classification to its coverages. It
    ''' gives the key columns (the row key plus coverage_num) and the extra columns kept per link,
    ''' such as status, added dates and package part.
    ''' </summary>
    <LinkTable("GLClassificationCoverageLink",
        New String() {"policy_id", "policyimage_num", "glclassification_num", "coverage_num"},
        New String() _
        {
            "detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"
        })>
    Public Overloads Property Coverages As InsCollection(Of Coverage)
        Get
            ' An empty collection is created on first read, so callers can add coverages without a
            ' null check.
            If m_Coverages Is Nothing Then
                m_Coverages = New InsCollection(Of Coverage)
            End If
            Return m_Coverages
        End Get
        Set(value As InsCollection(Of Coverage))
            ' Collection setters pass False as the last argument, where the scalar setters pass
            ' True.
            Me.SetFieldValue(m_Coverages, value, "Coverages", False)
        End Set
    End Property

    ''' <summary>
    ''' Same layout as Coverages, except that each link is keyed by scheduledcoverage_num.
    ''' </summary>
    <LinkTable("GLClassificationScheduledCoverageLink",
        New String() {"policy_id", "policyimage_num", "glclassification_num", "scheduledcoverage_num"},
        New String() _
        {
            "detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"
        })>
    Public Overloads Property ScheduledCoverages As InsCollection(Of ScheduledCoverage)
        Get
            If m_ScheduledCoverages Is Nothing Then
                m_ScheduledCoverages = New InsCollection(Of ScheduledCoverage)
            End If
            Return m_ScheduledCoverages
        End Get
        Set(value As InsCollection(Of ScheduledCoverage))
            Me.SetFieldValue(m_ScheduledCoverages, value, "ScheduledCoverages", False)
        End Set
    End Property

    ''' <summary>
    ''' This field is NonSerialized and has no DataMember, so the map is never written and is
    ''' rebuilt on first access after reading.
    ''' </summary>
    <NonSerialized()>
    Private m_Children As Children(Of GLClassification)
    ''' <summary>
    ''' The collection fields carry the DataMember and the properties carry the link-table mapping.
    ''' A Nothing collection is left out of the output.
    ''' </summary>
    <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
    Protected m_Coverages As InsCollection(Of Coverage)
    <DataMember(Name:="ScheduledCoverages", EmitDefaultValue:=False)>
    Protected m_ScheduledCoverages As InsCollection(Of ScheduledCoverage)

    Public Overrides ReadOnly Property Children As Children
        Get
            ' Built on first access. It wraps the base class's children and adds a getter and
            ' setter for each collection under its member name, so generic code can read or
            ' replace the collections without knowing this type.
            If m_Children Is Nothing Then
                m_Children = New Children(Of GLClassification)(MyBase.Children)
                m_Children.Add(Of InsCollection(Of Coverage))("Coverages", Function(x) x.Coverages,
                                                               Sub(x, y) x.Coverages = y)
                m_Children.Add(Of InsCollection(Of ScheduledCoverage))("ScheduledCoverages",
                                                                       Function(x) x.ScheduledCoverages, Sub(x, y) x.ScheduledCoverages = y)
            End If
            Return m_Children
        End Get
    End Property

    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Runs just before writing. Each blank or whitespace-only string is set to Nothing so
        ' EmitDefaultValue False omits it. Number and Boolean fields need no step because their
        ' defaults are omitted already. A new string field must be added here and in both
        ' callbacks below.
        If String.IsNullOrWhiteSpace(m_ClassCode) Then
            m_ClassCode = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_ClassDescription) Then
            m_ClassDescription = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_PMA) Then
            m_PMA = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_NOC) Then
            m_NOC = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_PremiumBase) Then
            m_PremiumBase = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_PremiumBaseShort) Then
            m_PremiumBaseShort = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_RateGroup) Then
            m_RateGroup = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_ClassLimit) Then
            m_ClassLimit = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_Comment) Then
            m_Comment = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_BuildingInformation) Then
            m_BuildingInformation = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_NAICS) Then
            m_NAICS = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_SIC) Then
            m_SIC = Nothing
        End If
    End Sub

    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Runs after writing and turns every Nothing string back into String.Empty. A field that
        ' held "  " before writing therefore ends up as "", not as its old value.
        If m_ClassCode Is Nothing Then
            m_ClassCode = String.Empty
        End If

        If m_ClassDescription Is Nothing Then
            m_ClassDescription = String.Empty
        End If

        If m_PMA Is Nothing Then
            m_PMA = String.Empty
        End If

        If m_NOC Is Nothing Then
            m_NOC = String.Empty
        End If

        If m_PremiumBase Is Nothing Then
            m_PremiumBase = String.Empty
        End If

        If m_PremiumBaseShort Is Nothing Then
            m_PremiumBaseShort = String.Empty
        End If

        If m_RateGroup Is Nothing Then
            m_RateGroup = String.Empty
        End If

        If m_ClassLimit Is Nothing Then
            m_ClassLimit = String.Empty
        End If

        If m_Comment Is Nothing Then
            m_Comment = String.Empty
        End If

        If m_BuildingInformation Is Nothing Then
            m_BuildingInformation = String.Empty
        End If

        If m_NAICS Is Nothing Then
            m_NAICS = String.Empty
        End If

        If m_SIC Is Nothing Then
            m_SIC = String.Empty
        End If
    End Sub

    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Runs after reading. Members missing from the stream leave their fields Nothing because
        ' the field initializers are not run when the object is rebuilt, so each field is reset to
        ' String.Empty here.
        If m_ClassCode Is Nothing Then
            m_ClassCode = String.Empty
        End If

        If m_ClassDescription Is Nothing Then
            m_ClassDescription = String.Empty
        End If

        If m_PMA Is Nothing Then
            m_PMA = String.Empty
        End If

        If m_NOC Is Nothing Then
            m_NOC = String.Empty
        End If

        If m_PremiumBase Is Nothing Then
            m_PremiumBase = String.Empty
        End If

        If m_PremiumBaseShort Is Nothing Then
            m_PremiumBaseShort = String.Empty
        End If

        If m_RateGroup Is Nothing Then
            m_RateGroup = String.Empty
        End If

        If m_ClassLimit Is Nothing Then
            m_ClassLimit = String.Empty
        End If

        If m_Comment Is Nothing Then
            m_Comment = String.Empty
        End If

        If m_BuildingInformation Is Nothing Then
            m_BuildingInformation = String.Empty
        End If

        If m_NAICS Is Nothing Then
            m_NAICS = String.Empty
        End If

        If m_SIC Is Nothing Then
            m_SIC = String.Empty
        End If
    End Sub
End Class
End Namespace
