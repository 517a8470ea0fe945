' Holds one increased-personal-property row of a policy detail, keyed by policy id, policy image
' number, location number and the row's own number, and carries a linked address. Each property
' setter passes its value to the inherited SetFieldValue under the DataMember name. Address is
' reached through the Children registry. The serialization hooks turn blank strings into Nothing
' before writing, so EmitDefaultValue:=False leaves them out, and turn them back into empty
' strings afterward.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' Stores data related to increased personal property risk policy detail
    ''' </summary>
    <Serializable(),
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
    DataTable("Connection_Company", "IncreasedPersonalProp", "", {"policy_id", "policyimage_num", "location_num", "increasedpersonalprop_num"})>
    Partial Public Class IncreasedPersonalProperty
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackageUnitNum

        <DataField("location_num")>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
        Protected m_LocationNum As Int32

        ''' <summary>
        ''' This is the row's own number and the last column of the DataTable key. It stays Nothing
        ''' until the UnitNum getter or setter fills it in.
        ''' </summary>
        <DataField("increasedpersonalprop_num")>
        <DataMember(Name:="IncreasedPersonalPropNumber", EmitDefaultValue:=False)>
        Protected m_IncreasedPersonalPropNumber As IdValue

        <DataField("increasedpersonalprop_display_num")>
        <DataMember(Name:="IncreasedPersonalPropDisplayNumber", EmitDefaultValue:=False)>
        Protected m_IncreasedPersonalPropDisplayNumber As Int32

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Int32

        ''' <summary>
        ''' PackageUnitNum is created lazily in the same way, so its getter never returns Nothing.
        ''' </summary>
        <DataField("package_unit_num")>
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
        Protected m_PackageUnitNum As IdValue


        <DataField("description")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

        <DataField("included_limit")>
        <DataMember(Name:="IncludedLimit", EmitDefaultValue:=False)>
        Protected m_IncludedLimit As Decimal

        <DataField("additional_limit")>
        <DataMember(Name:="AdditionalLimit", EmitDefaultValue:=False)>
        Protected m_AdditionalLimit As Decimal

        <DataField("total_limit")>
        <DataMember(Name:="TotalLimit", EmitDefaultValue:=False)>
        Protected m_TotalLimit As Decimal

        <DataField("premium")>
        <DataMember(Name:="Premium", EmitDefaultValue:=False)>
        Protected m_Premium As Decimal

        <DataField("premium_annual")>
        <DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False)>
        Protected m_PremiumAnnual As Decimal

        <DataField("premium_guaranteed_rate_period")>
        <DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)>
        Protected m_PremiumGuaranteedRatePeriod As Decimal

        ''' <summary>
        ''' Unlike m_Description, this field has no initializer, so it is Nothing on a newly
        ''' constructed object until a setter or one of the serialization hooks assigns it.
        ''' </summary>
        <DataField("calc")>
        <DataMember(Name:="Calc", EmitDefaultValue:=False)>
        Protected m_Calc As String

        ''' <summary>
        ''' This field has no DataField attribute. The address is stored through the LinkTable on
        ''' the Address property, but it still travels as a DataMember.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Protected m_Address As Address

        ''' <summary>
        ''' The returned string is the DataMember and SetFieldValue name
        ''' "IncreasedPersonalPropNumber", not the VB property name UnitNum that exposes the value.
        ''' It pairs with the column name returned by ParentUnitNumFieldName.
        ''' </summary>
        Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
            Return "IncreasedPersonalPropNumber"
        End Function

        Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
            Return "increasedpersonalprop_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

        Property LocationNum() As Int32
            Get
                Return m_LocationNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter creates an empty IdValue when the field is Nothing, so callers can read it
        ''' without a null check. The setter reports the change under "IncreasedPersonalPropNumber",
        ''' the same name that ParentUnitNumPropertyName returns.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_IncreasedPersonalPropNumber Is Nothing Then
                    m_IncreasedPersonalPropNumber = New IdValue
                End If
                Return m_IncreasedPersonalPropNumber
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_IncreasedPersonalPropNumber, value, "IncreasedPersonalPropNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' The display number is a separate plain integer column, independent of the IdValue held
        ''' in UnitNum.
        ''' </summary>
        Public Property DisplayNum() As Int32 Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_IncreasedPersonalPropDisplayNumber
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_IncreasedPersonalPropDisplayNumber, value, "IncreasedPersonalPropDisplayNumber", True)
            End Set
        End Property

        Public Property PackagePartNum() As Int32 Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property PackageUnitNum() As IdValue Implements Interfaces.IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If m_PackageUnitNum Is Nothing Then
                    m_PackageUnitNum = New IdValue
                End If
                Return m_PackageUnitNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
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

        Public Property IncludedLimit() As Decimal
            Get
                Return m_IncludedLimit
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IncludedLimit, value, "IncludedLimit", True)
            End Set
        End Property

        Public Property AdditionalLimit() As Decimal
            Get
                Return m_AdditionalLimit
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_AdditionalLimit, value, "AdditionalLimit", True)
            End Set
        End Property

        ''' <summary>
        ''' TotalLimit is stored as it is given. No code in this class derives it from IncludedLimit
        ''' and AdditionalLimit.
        ''' </summary>
        Public Property TotalLimit() As Decimal
            Get
                Return m_TotalLimit
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_TotalLimit, value, "TotalLimit", True)
            End Set
        End Property

        Public Property Premium() As Decimal
            Get
                Return m_Premium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Premium, value, "Premium", True)
            End Set
        End Property

        Public Property PremiumAnnual() As Decimal
            Get
                Return m_PremiumAnnual
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PremiumAnnual, value, "PremiumAnnual", True)
            End Set
        End Property

        Public Property PremiumGuaranteedRatePeriod() As Decimal
            Get
                Return m_PremiumGuaranteedRatePeriod
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PremiumGuaranteedRatePeriod, value, "PremiumGuaranteedRatePeriod", True)
            End Set
        End Property

        Public Property Calc() As String
            Get
                Return m_Calc
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Calc, value, "Calc", True)
            End Set
        End Property

        ''' <summary>
        ''' The link row repeats the object's four key columns and adds address_id, along with
        ''' status, package part and date columns.
        ''' </summary>
        <LinkTable("IncreasedPersonalPropAddressLink", {"policy_id", "policyimage_num", "location_num", "increasedpersonalprop_num", "address_id"},
            {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Address As Address
            Get
                ' A missing address is created on first read, and ResetIsChanged is called on the
                ' new instance right after it is created.
                If m_Address Is Nothing Then
                    m_Address = New Address()
                    m_Address.ResetIsChanged()
                End If
                Return m_Address
            End Get
            Set(ByVal value As Address)
                ' This setter passes False as the last argument to SetFieldValue, while every
                ' scalar setter in the class passes True.
                SetFieldValue(m_Address, value, "Address", False)
            End Set
        End Property

        ''' <summary>
        ''' This field is not serialized, so after deserialization it is Nothing and the Children
        ''' getter rebuilds it on the next access.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of IncreasedPersonalProperty)
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    ' The new registry wraps MyBase.Children so the entries registered by the base
                    ' class stay available. Address is then added with a getter and setter lambda
                    ' so callers can walk or replace it by name.
                    m_Children = New Children(Of IncreasedPersonalProperty)(MyBase.Children)

                    ' Add child collections and reference properties to the children object 
                    m_Children.Add(Of Address)("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
                End If
                Return m_Children
            End Get
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Runs before serialization. A string that is empty or whitespace-only is set to
            ' Nothing, so EmitDefaultValue:=False omits it from the output.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_Calc) Then m_Calc = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Runs after serialization on the sending object and puts back String.Empty. For
            ' example, a Description of "   " is sent as absent and then left as "" on the sender,
            ' so the whitespace is not kept.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Calc Is Nothing Then m_Calc = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members that were omitted arrive as Nothing. Both strings are reset to String.Empty,
            ' so after deserialization Calc reads as "" even though a newly constructed object
            ' starts with Calc as Nothing.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Calc Is Nothing Then m_Calc = String.Empty
        End Sub


    End Class

End Namespace
