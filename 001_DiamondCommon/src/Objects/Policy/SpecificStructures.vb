' Holds one specific structure detail row for a location on a policy image, keyed by policy_id,
' policyimage_num, location_num and specificstructures_num as listed in its DataTable attribute.
' The structure number serves as the unit number through UnitNum, and the class also carries a
' display number, package part and package unit numbers, amounts and a wind protective devices
' type. An Address, tied to the row through the SpecificStructuresAddressLink table named in its
' LinkTable attribute, and a Coverage are child objects. Their setters pass False to SetFieldValue
' where the column-backed setters pass True, and the Children property exposes both by name. Calc
' and Description get the same blank-to-Nothing handling around serialization as the string fields
' in the other classes.
#Region "Using directives"

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

#End Region

Namespace Objects.Policy

    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "SpecificStructures", "", New String() {"policy_id", "policyimage_num", "location_num", "specificstructures_num"})>
    Public Class SpecificStructures
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithUnitNum
        Implements IPDetObjWithPackageUnitNum
#Region "Data elements"

        ''' <summary>
        ''' Backs UnitNum and stays Nothing until UnitNum is first read or set.
        ''' </summary>
        <DataField("specificstructures_num")>
        <DataMember(Name:="SpecificStructuresNum", EmitDefaultValue:=False)>
        Protected m_SpecificStructuresNum As IdValue

        <DataField("specificstructures_display_num")>
        <DataMember(Name:="SpecificStructuresDisplayNum", EmitDefaultValue:=False)>
        Protected m_SpecificStructuresDisplayNum As Int32

        ''' <summary>
        ''' The packagepart_num field and the package_unit_num IdValue below are exposed through the
        ''' package part and package unit interfaces.
        ''' </summary>
        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Int32

        <DataField("package_unit_num")>
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
        Protected m_PackageUnitNum As IdValue

        <DataField("calc")>
        <DataMember(Name:="Calc", EmitDefaultValue:=False)>
        Protected m_Calc As String

        <DataField("location_num")>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
        Protected m_LocationNum As Int32

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        <DataField("limit_amount")>
        <DataMember(Name:="LimitAmount", EmitDefaultValue:=False)>
        Protected m_LimitAmount As Decimal

        <DataField("premium_amount")>
        <DataMember(Name:="PremiumAmount", EmitDefaultValue:=False)>
        Protected m_PremiumAmount As Decimal

        <DataField("windprotectivedevicestype_id")>
        <DataMember(Name:="WindProtectiveDevicesTypeId", EmitDefaultValue:=False)>
        Protected m_WindProtectiveDevicesTypeId As Int32

        ''' <summary>
        ''' Address and Coverage have DataMember names but no DataField, so they are serialized with
        ''' the object without a column on this row; Address is instead described by the LinkTable
        ''' attribute on its property.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Protected m_Address As Diamond.Common.Objects.Address

        ''' <summary>
        ''' Private, unlike the other fields, so derived classes reach it only through the property.
        ''' No code here creates it, so its getter can return Nothing.
        ''' </summary>
        <DataMember(Name:="Coverage", EmitDefaultValue:=False)>
        Private m_Coverage As Coverage

#End Region

        ''' <summary>
        ''' Address, Coverage and both IdValue fields start as Nothing; only the two strings are
        ''' initialized.
        ''' </summary>
        Public Sub New()
            m_Calc = String.Empty
            m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' These names point at m_SpecificStructuresNum, the field UnitNum reads and writes, by its
        ''' SetFieldValue name and by its DataField column.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "SpecificStructuresNum"
        End Function
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "specificstructures_num"
        End Function
        ''' <summary>
        ''' The body is empty, so the parent data passed in leaves this object unchanged.
        ''' </summary>
        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub
        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_SpecificStructuresNum Is Nothing Then m_SpecificStructuresNum = New IdValue()
                Return m_SpecificStructuresNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_SpecificStructuresNum, value, "SpecificStructuresNum", True)
            End Set
        End Property

        ''' <summary>
        ''' DisplayNum is stored in specificstructures_display_num, separately from UnitNum, which
        ''' holds specificstructures_num.
        ''' </summary>
        Public Property DisplayNum As Int32 Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_SpecificStructuresDisplayNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_SpecificStructuresDisplayNum, value, "SpecificStructuresDisplayNum", True)
            End Set
        End Property

        Public Property PackagePartNum As Int32 Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Created on first read without a ResetIsChanged call, in the same way as UnitNum.
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue()
                Return m_PackageUnitNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        Public Property Calc As String
            Get
                Return m_Calc
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Calc, value, "Calc", True)
            End Set
        End Property

        Public Property LocationNum As Int32
            Get
                Return m_LocationNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property LimitAmount As Decimal
            Get
                Return m_LimitAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_LimitAmount, value, "LimitAmount", True)
            End Set
        End Property

        Public Property PremiumAmount As Decimal
            Get
                Return m_PremiumAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumAmount, value, "PremiumAmount", True)
            End Set
        End Property

        Public Property WindProtectiveDevicesTypeId As Int32
            Get
                Return m_WindProtectiveDevicesTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_WindProtectiveDevicesTypeId, value, "WindProtectiveDevicesTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The first array repeats the four key columns of the class's DataTable attribute and adds
        ''' address_id; the second array names five more columns, packagepart_num among them.
        ''' </summary>
        <LinkTable("SpecificStructuresAddressLink", New String() {"policy_id", "policyimage_num", "location_num", "specificstructures_num", "address_id"},
                                                    New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Address As Diamond.Common.Objects.Address
            Get
                ' Lazily creating the Address and then calling ResetIsChanged gives callers a
                ' non-Nothing object while clearing its changed state, so reading the property
                ' alone does not mark it as changed.
                If m_Address Is Nothing Then
                    m_Address = New Diamond.Common.Objects.Address()
                    m_Address.ResetIsChanged()
                End If
                Return m_Address
            End Get
            Set(ByVal value As Diamond.Common.Objects.Address)
                SetFieldValue(Of Diamond.Common.Objects.Address)(m_Address, value, "Address", False)
            End Set
        End Property
        Public Property Coverage As Coverage
            Get
                ' Returns Nothing when no Coverage has been assigned, so callers need to check
                ' before use.
                Return m_Coverage
            End Get
            Set(ByVal value As Coverage)
                SetFieldValue(Of Coverage)(m_Coverage, value, "Coverage", False)
            End Set
        End Property

#Region "Children"
        <NonSerialized()>
        Private m_Children As Children(Of SpecificStructures)
        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built once and then cached. It starts from the base class's children and adds
                ' Address and Coverage, whose getter delegates go through the properties, so
                ' reading the Address child creates an empty Address while the Coverage child can
                ' be Nothing.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of SpecificStructures)(MyBase.Children)
                    m_Children.Add(Of Address)("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
                    m_Children.Add(Of Coverage)("Coverage", Function(x) x.Coverage, Sub(x, y) x.Coverage = y)
                End If
                Return m_Children
            End Get
        End Property
#End Region

#Region "Serialization Methods"
        ''' <summary>
        ''' OnSerializingAttribute() is called before serialization occurs.
        ''' If non-nullable values are used, populate the element with data.        
        ''' </summary>
        ''' <param name="context">StreamingContext</param>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'String.Empty to null values
            If String.IsNullOrWhiteSpace(m_Calc) Then
                ' A blank Calc or Description becomes Nothing so EmitDefaultValue False omits it;
                ' for example, a Calc of two spaces is not written and reads as String.Empty once
                ' OnSerializedMethod has run.
                m_Calc = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        ''' <summary>
        ''' OnSerializedAttribute() is called after serialization occurs.
        ''' if non-nullable values are used, set the element back to the default value.        
        ''' </summary>
        ''' <param name="context">StreamingContext</param>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'Null values to String.Empty
            If m_Calc Is Nothing Then
                m_Calc = String.Empty
            End If

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' OnDeserializedAttribute() is called after deserialization occurs.
        ''' If non-nullable values are used, set the element back to the default value.
        ''' </summary>
        ''' <param name="context">StreamingContext</param>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Null values to String.Empty
            If m_Calc Is Nothing Then
                ' Deserialization does not run the constructor, so Calc or Description absent from
                ' the input is set to String.Empty here.
                m_Calc = String.Empty
            End If

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub
#End Region

    End Class
End Namespace
