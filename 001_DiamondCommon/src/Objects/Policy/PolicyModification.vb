' Three serializable policy-detail records, each bound to a database table by DataTable and
' DataField attributes and to a wire contract by DataMember names. Each property setter passes its
' value to the inherited SetFieldValue together with the contract member name, so every change
' goes through one base-class path. PolicyModification and MiscellaneousLiability expose their own
' key number as UnitNum and report that key's property and column names to the parent-number
' interface. Their serialization callbacks share one rule: blank strings become Nothing just
' before writing, then turn back into empty strings right after writing and after reading.
' MotorcycleGarage reuses GaragedAddress unchanged against its own table.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Namespace Objects.Policy

    ''' <summary>
    ''' Rows are keyed by policy, image and modification number, and the last key column is the one
    ''' ParentUnitNumFieldName reports.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataFieldMissing(New String() {"added_date"}), _
     DataTable("Connection_Company", "PolicyModification", "", New String() {"policy_id", "policyimage_num", "policymodification_num"})> _
    Public Class PolicyModification
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum

#Region " Fields "

        ''' <summary>
        ''' This is the record's own key within a policy image. UnitNum creates it on first read, so
        ''' the field can be Nothing until then, for example after deserialization if the member was
        ''' left out.
        ''' </summary>
        <DataField("policymodification_num"), _
        DataMember(Name:="PolicyModificationNum", EmitDefaultValue:=False)> _
        Protected m_PolicyModificationNum As IdValue

        ''' <summary>
        ''' With EmitDefaultValue:=False, a zero value in this and the other numeric members,
        ''' including 0D for DiscountPercent, is left out of the serialized output, and a reader
        ''' that finds the member missing keeps 0.
        ''' </summary>
        <DataField("packagepart_num"), _
        DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Int32

        <DataField("policymodificationtype_id"), _
        DataMember(Name:="PolicyModificationTypeId", EmitDefaultValue:=False)> _
        Protected m_PolicyModificationTypeId As Int32

        <DataField("discount_percent"), _
        DataMember(Name:="DiscountPercent", EmitDefaultValue:=False)> _
        Protected m_DiscountPercent As Decimal

        <DataField("reason_for_discount"), _
        DataMember(Name:="ReasonForDiscount", EmitDefaultValue:=False)> _
        Protected m_ReasonForDiscount As String

#End Region

#Region " Constructors "

        Public Sub New()
        End Sub

#End Region

#Region " Methods "

        ''' <summary>
        ''' Returns the contract member name of m_PolicyModificationNum, while
        ''' ParentUnitNumFieldName returns its column. Both must match the DataMember and DataField
        ''' names on that field, so they have to change together if it is renamed.
        ''' </summary>
        Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "PolicyModificationNum"
        End Function

        Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "policymodification_num"
        End Function

        Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
            Throw New NotImplementedException
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' The getter never returns Nothing: a missing IdValue is replaced by a new one and stored,
        ''' so reading UnitNum can itself change the field. The setter uses "PolicyModificationNum",
        ''' the same name ParentUnitNumPropertyName reports.
        ''' </summary>
        Public Property UnitNum As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                If m_PolicyModificationNum Is Nothing Then m_PolicyModificationNum = New IdValue()
                Return m_PolicyModificationNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_PolicyModificationNum, value, "PolicyModificationNum", True)
            End Set
        End Property

        Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property PolicyModificationTypeId As Integer
            Get
                Return m_PolicyModificationTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyModificationTypeId, value, "PolicyModificationTypeId", True)
            End Set
        End Property

        Public Property DiscountPercent As Decimal
            Get
                Return m_DiscountPercent
            End Get
            Set(value As Decimal)
                SetFieldValue(m_DiscountPercent, value, "DiscountPercent", True)
            End Set
        End Property

        Public Property ReasonForDiscount As String
            Get
                Return m_ReasonForDiscount
            End Get
            Set(value As String)
                SetFieldValue(m_ReasonForDiscount, value, "ReasonForDiscount", True)
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' EmitDefaultValue:=False leaves out only null strings, not empty ones. Blank or
        ''' whitespace text such as "  " is therefore cleared to Nothing here so that it is omitted
        ''' rather than written.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ReasonForDiscount) Then m_ReasonForDiscount = Nothing
        End Sub

        ''' <summary>
        ''' Serializing left the field as Nothing, and setting String.Empty here lets callers still
        ''' holding this object see a non-null string. The earlier whitespace is not kept, so "  "
        ''' becomes "".
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ReasonForDiscount Is Nothing Then m_ReasonForDiscount = String.Empty
        End Sub

        ''' <summary>
        ''' The data contract serializer runs no constructors or field initializers, so a member
        ''' omitted on write arrives as Nothing and is set to String.Empty here.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ReasonForDiscount Is Nothing Then m_ReasonForDiscount = String.Empty
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Keyed by policy, image and its own liability number. It also carries a package unit number
    ''' and a link number through the interfaces it implements.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "MiscellaneousLiability", "", New String() {"policy_id", "policyimage_num", "miscellaneousliability_num"})> _
    Public Class MiscellaneousLiability
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum, Diamond.Common.Objects.Interfaces.IObjWithLinkNumber

#Region " Fields "

        ''' <summary>
        ''' Own key column, reported by ParentUnitNumFieldName and created on first read by UnitNum.
        ''' </summary>
        <DataField("miscellaneousliability_num"), _
        DataMember(Name:="MiscellaneousLiabilityNum", EmitDefaultValue:=False)> _
        Protected m_MiscellaneousLiabilityNum As IdValue

        ''' <summary>
        ''' Held apart from the key: DisplayNum reads and writes this field while UnitNum holds
        ''' m_MiscellaneousLiabilityNum, and the two are independent values.
        ''' </summary>
        <DataField("miscellaneousliability_display_num"), _
        DataMember(Name:="MiscellaneousLiabilityDisplayNum", EmitDefaultValue:=False)> _
        Protected m_MiscellaneousLiabilityDisplayNum As Int32

        <DataField("packagepart_num"), _
        DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Int32

        ''' <summary>
        ''' Created on first read by PackageUnitNum, in the same way as the key.
        ''' </summary>
        <DataField("package_unit_num"), _
        DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
        Protected m_PackageUnitNum As IdValue

        <DataField("miscellaneousliabilitytype_id"), _
        DataMember(Name:="MiscellaneousLiabilityTypeId", EmitDefaultValue:=False)> _
        Protected m_MiscellaneousLiabilityTypeId As Integer

        ''' <summary>
        ''' The String.Empty initializer applies only to objects built with New. Deserialized
        ''' objects get the same empty value from OnDeserializedMethod instead.
        ''' </summary>
        <DataField("linknumber"), _
        DataMember(Name:="LinkNumber", EmitDefaultValue:=False)> _
        Protected m_LinkNumber As String = String.Empty

        <DataField("number_of_items"), _
        DataMember(Name:="NumberOfItems", EmitDefaultValue:=False)> _
        Protected m_NumberOfItems As Int32


        <DataField("dscr"), _
        DataMember(Name:="Description", EmitDefaultValue:=False)> _
         Protected m_Description As String = String.Empty


        <DataField("location_num"), _
     DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
     Protected m_LocationNum As Int32

#End Region

#Region " Constructors "

        Public Sub New()
        End Sub

#End Region

#Region " Methods "

        ''' <summary>
        ''' Names the contract member and column of m_MiscellaneousLiabilityNum. These must match
        ''' its DataMember and DataField names.
        ''' </summary>
        Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "MiscellaneousLiabilityNum"
        End Function

        Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "miscellaneousliability_num"
        End Function

        Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
            Throw New NotImplementedException
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Uses the same lazy creation as PolicyModification.UnitNum, so reading it never yields
        ''' Nothing.
        ''' </summary>
        Public Property UnitNum As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                If m_MiscellaneousLiabilityNum Is Nothing Then m_MiscellaneousLiabilityNum = New IdValue()
                Return m_MiscellaneousLiabilityNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_MiscellaneousLiabilityNum, value, "MiscellaneousLiabilityNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The setter reports the change under "MiscellaneousLiabilityDisplayNum", which is the
        ''' contract member name, not the property name DisplayNum.
        ''' </summary>
        Public Property DisplayNum() As Int32 Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_MiscellaneousLiabilityDisplayNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_MiscellaneousLiabilityDisplayNum, value, "MiscellaneousLiabilityDisplayNum", True)
            End Set
        End Property

        Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue()
                Return m_PackageUnitNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        Public Property MiscellaneousLiabilityTypeId() As Int32
            Get
                Return m_MiscellaneousLiabilityTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_MiscellaneousLiabilityTypeId, value, "MiscellaneousLiabilityTypeId", True)
            End Set
        End Property

        Public Property LinkNumber() As String Implements Diamond.Common.Objects.Interfaces.IObjWithLinkNumber.LinkNumber
            Get
                Return m_LinkNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LinkNumber, value, "LinkNumber", True)
            End Set
        End Property

        Public Property NumberOfItems As Int32
            Get
                Return m_NumberOfItems
            End Get
            Set(value As Int32)
                SetFieldValue(m_NumberOfItems, value, "NumberOfItems", True)
            End Set
        End Property


        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property LocationNum() As Int32
            Get
                Return m_LocationNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property


#End Region

#Region " Serialization "

        ''' <summary>
        ''' Both strings start as String.Empty. Without this step, an unset link number or
        ''' description would be written as an empty member instead of being left out.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_LinkNumber) Then m_LinkNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        ''' <summary>
        ''' Restores non-null values after writing, so this object behaves the same before and after
        ''' it is serialized, apart from whitespace-only text becoming "".
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_LinkNumber Is Nothing Then m_LinkNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' Members omitted on the wire arrive as Nothing because initializers do not run, and this
        ''' step turns them back into String.Empty.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_LinkNumber Is Nothing Then m_LinkNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Adds no fields or behavior, and only the DataTable attribute is its own. That attribute
    ''' points the inherited GaragedAddress members at MotorcycleGarage rows keyed by policy, image,
    ''' unit and name-address source.
    ''' </summary>
    <Serializable()> _
   <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "MotorcycleGarage", "", New String() {"policy_id", "policyimage_num", "unit_num", "nameaddresssource_id"})> _
   Public Class MotorcycleGarage
        Inherits GaragedAddress

        Public Sub New()
            ' Runs the GaragedAddress constructor and sets nothing more.
            MyBase.New()
        End Sub

    End Class

End Namespace
