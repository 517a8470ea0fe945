Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' Special theft limits for one location in a policy image. The table is keyed by policy_id,
    ''' policyimage_num and location_num. Of those keys, only location_num is declared in this
    ''' class.
    ''' </summary>
    <Serializable()> _
    <DataTable("Connection_Company", "IncreasedLimitsSpecialLimits", "", New String() {"policy_id", "policyimage_num", "location_num"})> _
    <DataFieldMissing(New String() {"added_date"})> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class IncreasedLimitsSpecialLimits
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum

#Region "Class Level Variables"

        ''' <summary>
        ''' This is a key column, so changing it moves the record to another location's row.
        ''' </summary>
        <DataField("location_num"), DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
        Protected m_LocationNum As Int32

        ''' <summary>
        ''' This field is also reachable through IPDetObjWithPackagePartNum. Code using the
        ''' interface reads and writes the same value.
        ''' </summary>
        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Int32

        ''' <summary>
        ''' Stored in theftlimit_id and sent as TheftLimitId. It is not one of the three key columns
        ''' named in the DataTable attribute, so changing it updates the same row instead of moving
        ''' the record. Because it is an Int32 with EmitDefaultValue False, an id of 0 is left out
        ''' of the message and the receiver reads 0 from the default.
        ''' </summary>
        <DataField("theftlimit_id"), DataMember(Name:="TheftLimitId", EmitDefaultValue:=False)> _
        Protected m_TheftLimitId As Int32

        ''' <summary>
        ''' All decimal members use EmitDefaultValue False, so a limit or premium of 0 is not
        ''' written to the message. After deserialization the field is 0 either way, so a receiver
        ''' cannot tell an explicit 0 from an absent value.
        ''' </summary>
        <DataField("included_limit_electronic_apparatus"), DataMember(Name:="IncludedLimitElectronicApparatus", EmitDefaultValue:=False)> _
        Protected m_IncludedLimitElectronicApparatus As Decimal

        ''' <summary>
        ''' The DataField name is the column and the DataMember name is the wire name. The two are
        ''' kept separately, so renaming one does not rename the other. A value of 2500 is written
        ''' as IncludedLimitFirearms, while 0 is left out.
        ''' </summary>
        <DataField("included_limit_firearms"), DataMember(Name:="IncludedLimitFirearms", EmitDefaultValue:=False)> _
        Protected m_IncludedLimitFirearms As Decimal

        ''' <summary>
        ''' The jewelry, watches and furs category is spelled the same way in all four groups. A
        ''' search on the column suffix jewelry_watches_furs therefore finds the included,
        ''' increased, premium and total columns together.
        ''' </summary>
        <DataField("included_limit_jewelry_watches_furs"), DataMember(Name:="IncludedLimitJewelryWatchesFurs", EmitDefaultValue:=False)> _
        Protected m_IncludedLimitJewelryWatchesFurs As Decimal

        ''' <summary>
        ''' Decimal holds base-10 amounts exactly, so a limit such as 200.50 round-trips through the
        ''' message without binary rounding.
        ''' </summary>
        <DataField("included_limit_money"), DataMember(Name:="IncludedLimitMoney", EmitDefaultValue:=False)> _
        Protected m_IncludedLimitMoney As Decimal

        ''' <summary>
        ''' This class does no range check on any of the decimals. A negative value such as -100 is
        ''' passed to SetFieldValue by the setter as given.
        ''' </summary>
        <DataField("included_limit_securities"), DataMember(Name:="IncludedLimitSecurities", EmitDefaultValue:=False)> _
        Protected m_IncludedLimitSecurities As Decimal

        ''' <summary>
        ''' Last of the six included-limit categories. The increased, premium and total groups each
        ''' end with this same category.
        ''' </summary>
        <DataField("included_limit_silverware_goldware_pewterware"), DataMember(Name:="IncludedLimitSilverwareGoldwarePewterware", EmitDefaultValue:=False)> _
        Protected m_IncludedLimitSilverwareGoldwarePewterware As Decimal

        ''' <summary>
        ''' The increased limits follow the same category order as the included limits above. Each
        ''' category appears in all four groups. A new category needs a field, a column name and a
        ''' member name in every group, plus a property for each.
        ''' </summary>
        <DataField("increased_limit_electronic_apparatus"), DataMember(Name:="IncreasedLimitElectronicApparatus", EmitDefaultValue:=False)> _
        Protected m_IncreasedLimitElectronicApparatus As Decimal

        ''' <summary>
        ''' Nothing in this class ties this field to IncludedLimitFirearms. Setting one leaves the
        ''' other as it was.
        ''' </summary>
        <DataField("increased_limit_firearms"), DataMember(Name:="IncreasedLimitFirearms", EmitDefaultValue:=False)> _
        Protected m_IncreasedLimitFirearms As Decimal

        <DataField("increased_limit_jewelry_watches_furs"), DataMember(Name:="IncreasedLimitJewelryWatchesFurs", EmitDefaultValue:=False)> _
        Protected m_IncreasedLimitJewelryWatchesFurs As Decimal

        <DataField("increased_limit_money"), DataMember(Name:="IncreasedLimitMoney", EmitDefaultValue:=False)> _
        Protected m_IncreasedLimitMoney As Decimal

        ''' <summary>
        ''' Separate from both the included securities limit above and TotalLimitSecurities below.
        ''' No property reads or writes more than one of them.
        ''' </summary>
        <DataField("increased_limit_securities"), DataMember(Name:="IncreasedLimitSecurities", EmitDefaultValue:=False)> _
        Protected m_IncreasedLimitSecurities As Decimal

        <DataField("increased_limit_silverware_goldware_pewterware"), DataMember(Name:="IncreasedLimitSilverwareGoldwarePewterware", EmitDefaultValue:=False)> _
        Protected m_IncreasedLimitSilverwareGoldwarePewterware As Decimal

        ''' <summary>
        ''' Premiums per category. Each one is set on its own and is not computed from the limits
        ''' here.
        ''' </summary>
        <DataField("premium_electronic_apparatus"), DataMember(Name:="PremiumElectronicApparatus", EmitDefaultValue:=False)> _
        Protected m_PremiumElectronicApparatus As Decimal

        ''' <summary>
        ''' Changing IncreasedLimitFirearms does not update this field. A caller that changes the
        ''' limit and wants a matching premium has to set both.
        ''' </summary>
        <DataField("premium_firearms"), DataMember(Name:="PremiumFirearms", EmitDefaultValue:=False)> _
        Protected m_PremiumFirearms As Decimal

        <DataField("premium_jewelry_watches_furs"), DataMember(Name:="PremiumJewelryWatchesFurs", EmitDefaultValue:=False)> _
        Protected m_PremiumJewelryWatchesFurs As Decimal

        <DataField("premium_money"), DataMember(Name:="PremiumMoney", EmitDefaultValue:=False)> _
        Protected m_PremiumMoney As Decimal

        <DataField("premium_securities"), DataMember(Name:="PremiumSecurities", EmitDefaultValue:=False)> _
        Protected m_PremiumSecurities As Decimal

        <DataField("premium_silverware_goldware_pewterware"), DataMember(Name:="PremiumSilverwareGoldwarePewterware", EmitDefaultValue:=False)> _
        Protected m_PremiumSilverwareGoldwarePewterware As Decimal

        ''' <summary>
        ''' Totals per category. Each is a stored value, not a sum calculated in this class.
        ''' </summary>
        <DataField("total_limit_electronic_apparatus"), DataMember(Name:="TotalLimitElectronicApparatus", EmitDefaultValue:=False)> _
        Protected m_TotalLimitElectronicApparatus As Decimal

        ''' <summary>
        ''' Worked case: with an included limit of 2500 and an increased limit of 1000, this field
        ''' keeps whatever was last stored, for example 0, until a caller sets 3500 or another value
        ''' itself.
        ''' </summary>
        <DataField("total_limit_firearms"), DataMember(Name:="TotalLimitFirearms", EmitDefaultValue:=False)> _
        Protected m_TotalLimitFirearms As Decimal

        <DataField("total_limit_jewelry_watches_furs"), DataMember(Name:="TotalLimitJewelryWatchesFurs", EmitDefaultValue:=False)> _
        Protected m_TotalLimitJewelryWatchesFurs As Decimal

        <DataField("total_limit_money"), DataMember(Name:="TotalLimitMoney", EmitDefaultValue:=False)> _
        Protected m_TotalLimitMoney As Decimal

        <DataField("total_limit_securities"), DataMember(Name:="TotalLimitSecurities", EmitDefaultValue:=False)> _
        Protected m_TotalLimitSecurities As Decimal

        ''' <summary>
        ''' With the five fields above it, this gives six totals, one for each category in the
        ''' shared order.
        ''' </summary>
        <DataField("total_limit_silverware_goldware_pewterware"), DataMember(Name:="TotalLimitSilverwareGoldwarePewterware", EmitDefaultValue:=False)> _
        Protected m_TotalLimitSilverwareGoldwarePewterware As Decimal

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Key property. Like every setter in this class, it goes through SetFieldValue with its
        ''' own name instead of assigning m_LocationNum directly.
        ''' </summary>
        Public Property [LocationNum]() As Int32
            Get
                ' Returns the field with no lookup or default applied, so an object that has not
                ' been given a location reads 0.
                Return Me.m_LocationNum
            End Get
            Set(value As Int32)
                ' The final argument True is passed by every setter in both classes. What it does
                ' is decided inside SetFieldValue.
                Me.SetFieldValue(Of Int32)(Me.m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' This property satisfies IPDetObjWithPackagePartNum.PackagePartNum, so its signature has
        ''' to stay in line with that interface.
        ''' </summary>
        Public Property [PackagePartNum]() As Int32 Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return Me.m_PackagePartNum
            End Get
            Set(value As Int32)
                ' Writes made through the interface run this same setter, so they also pass
                ' through SetFieldValue with the name "PackagePartNum".
                Me.SetFieldValue(Of Int32)(Me.m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The id property has no link to the limit and premium amounts. Changing it neither clears
        ''' nor reloads them.
        ''' </summary>
        Public Property [TheftLimitId]() As Int32
            Get
                Return Me.m_TheftLimitId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_TheftLimitId, value, "TheftLimitId", True)
            End Set
        End Property

        ''' <summary>
        ''' Each setter passes its own property name as a literal to SetFieldValue. A renamed
        ''' property needs that string renamed with it.
        ''' </summary>
        Public Property [IncludedLimitElectronicApparatus]() As Decimal
            Get
                ' Getters in this class only return their field, so reading a property has no side
                ' effects here.
                Return Me.m_IncludedLimitElectronicApparatus
            End Get
            Set(value As Decimal)
                ' The literal matches both the property name and the DataMember name, but not the
                ' column name included_limit_electronic_apparatus. Each of the three names has to
                ' be kept in line on its own.
                Me.SetFieldValue(Of Decimal)(Me.m_IncludedLimitElectronicApparatus, value, "IncludedLimitElectronicApparatus", True)
            End Set
        End Property

        Public Property [IncludedLimitFirearms]() As Decimal
            Get
                Return Me.m_IncludedLimitFirearms
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_IncludedLimitFirearms, value, "IncludedLimitFirearms", True)
            End Set
        End Property

        Public Property [IncludedLimitJewelryWatchesFurs]() As Decimal
            Get
                Return Me.m_IncludedLimitJewelryWatchesFurs
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_IncludedLimitJewelryWatchesFurs, value, "IncludedLimitJewelryWatchesFurs", True)
            End Set
        End Property

        Public Property [IncludedLimitMoney]() As Decimal
            Get
                Return Me.m_IncludedLimitMoney
            End Get
            Set(value As Decimal)
                ' Only m_IncludedLimitMoney is passed. The increased money limit, the money
                ' premium and the money total are not touched.
                Me.SetFieldValue(Of Decimal)(Me.m_IncludedLimitMoney, value, "IncludedLimitMoney", True)
            End Set
        End Property

        Public Property [IncludedLimitSecurities]() As Decimal
            Get
                Return Me.m_IncludedLimitSecurities
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_IncludedLimitSecurities, value, "IncludedLimitSecurities", True)
            End Set
        End Property

        Public Property [IncludedLimitSilverwareGoldwarePewterware]() As Decimal
            Get
                Return Me.m_IncludedLimitSilverwareGoldwarePewterware
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_IncludedLimitSilverwareGoldwarePewterware, value, "IncludedLimitSilverwareGoldwarePewterware", True)
            End Set
        End Property

        Public Property [IncreasedLimitElectronicApparatus]() As Decimal
            Get
                Return Me.m_IncreasedLimitElectronicApparatus
            End Get
            Set(value As Decimal)
                ' Changes only this one field. The matching premium and total keep their current
                ' values.
                Me.SetFieldValue(Of Decimal)(Me.m_IncreasedLimitElectronicApparatus, value, "IncreasedLimitElectronicApparatus", True)
            End Set
        End Property

        Public Property [IncreasedLimitFirearms]() As Decimal
            Get
                Return Me.m_IncreasedLimitFirearms
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_IncreasedLimitFirearms, value, "IncreasedLimitFirearms", True)
            End Set
        End Property

        Public Property [IncreasedLimitJewelryWatchesFurs]() As Decimal
            Get
                Return Me.m_IncreasedLimitJewelryWatchesFurs
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_IncreasedLimitJewelryWatchesFurs, value, "IncreasedLimitJewelryWatchesFurs", True)
            End Set
        End Property

        Public Property [IncreasedLimitMoney]() As Decimal
            Get
                Return Me.m_IncreasedLimitMoney
            End Get
            Set(value As Decimal)
                ' For example, setting 5000 here leaves PremiumMoney and TotalLimitMoney as they
                ' were.
                Me.SetFieldValue(Of Decimal)(Me.m_IncreasedLimitMoney, value, "IncreasedLimitMoney", True)
            End Set
        End Property

        Public Property [IncreasedLimitSecurities]() As Decimal
            Get
                Return Me.m_IncreasedLimitSecurities
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_IncreasedLimitSecurities, value, "IncreasedLimitSecurities", True)
            End Set
        End Property

        Public Property [IncreasedLimitSilverwareGoldwarePewterware]() As Decimal
            Get
                Return Me.m_IncreasedLimitSilverwareGoldwarePewterware
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_IncreasedLimitSilverwareGoldwarePewterware, value, "IncreasedLimitSilverwareGoldwarePewterware", True)
            End Set
        End Property

        Public Property [PremiumElectronicApparatus]() As Decimal
            Get
                Return Me.m_PremiumElectronicApparatus
            End Get
            Set(value As Decimal)
                ' To add a category by copying a premium property, both the field reference and
                ' the name string must be edited. Copying only the field reference would report
                ' the old property name to SetFieldValue.
                Me.SetFieldValue(Of Decimal)(Me.m_PremiumElectronicApparatus, value, "PremiumElectronicApparatus", True)
            End Set
        End Property

        Public Property [PremiumFirearms]() As Decimal
            Get
                Return Me.m_PremiumFirearms
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PremiumFirearms, value, "PremiumFirearms", True)
            End Set
        End Property

        Public Property [PremiumJewelryWatchesFurs]() As Decimal
            Get
                Return Me.m_PremiumJewelryWatchesFurs
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PremiumJewelryWatchesFurs, value, "PremiumJewelryWatchesFurs", True)
            End Set
        End Property

        Public Property [PremiumMoney]() As Decimal
            Get
                Return Me.m_PremiumMoney
            End Get
            Set(value As Decimal)
                ' Premium setters take any Decimal. This class does not compare the premium with
                ' the money limits.
                Me.SetFieldValue(Of Decimal)(Me.m_PremiumMoney, value, "PremiumMoney", True)
            End Set
        End Property

        Public Property [PremiumSecurities]() As Decimal
            Get
                Return Me.m_PremiumSecurities
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PremiumSecurities, value, "PremiumSecurities", True)
            End Set
        End Property

        Public Property [PremiumSilverwareGoldwarePewterware]() As Decimal
            Get
                Return Me.m_PremiumSilverwareGoldwarePewterware
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PremiumSilverwareGoldwarePewterware, value, "PremiumSilverwareGoldwarePewterware", True)
            End Set
        End Property

        Public Property [TotalLimitElectronicApparatus]() As Decimal
            Get
                Return Me.m_TotalLimitElectronicApparatus
            End Get
            Set(value As Decimal)
                ' This class does not check a total against the included or increased limit before
                ' passing it to SetFieldValue.
                Me.SetFieldValue(Of Decimal)(Me.m_TotalLimitElectronicApparatus, value, "TotalLimitElectronicApparatus", True)
            End Set
        End Property

        Public Property [TotalLimitFirearms]() As Decimal
            Get
                Return Me.m_TotalLimitFirearms
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_TotalLimitFirearms, value, "TotalLimitFirearms", True)
            End Set
        End Property

        Public Property [TotalLimitJewelryWatchesFurs]() As Decimal
            Get
                Return Me.m_TotalLimitJewelryWatchesFurs
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_TotalLimitJewelryWatchesFurs, value, "TotalLimitJewelryWatchesFurs", True)
            End Set
        End Property

        Public Property [TotalLimitMoney]() As Decimal
            Get
                Return Me.m_TotalLimitMoney
            End Get
            Set(value As Decimal)
                ' Because totals are independent fields, a money total of 0 can sit next to
                ' non-zero money limits. On the wire that 0 is left out.
                Me.SetFieldValue(Of Decimal)(Me.m_TotalLimitMoney, value, "TotalLimitMoney", True)
            End Set
        End Property

        Public Property [TotalLimitSecurities]() As Decimal
            Get
                Return Me.m_TotalLimitSecurities
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_TotalLimitSecurities, value, "TotalLimitSecurities", True)
            End Set
        End Property

        Public Property [TotalLimitSilverwareGoldwarePewterware]() As Decimal
            Get
                Return Me.m_TotalLimitSilverwareGoldwarePewterware
            End Get
            Set(value As Decimal)
                ' Last setter in the class. Four groups of six categories give 24 Decimal
                ' properties, alongside the three Int32 properties.
                Me.SetFieldValue(Of Decimal)(Me.m_TotalLimitSilverwareGoldwarePewterware, value, "TotalLimitSilverwareGoldwarePewterware", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
