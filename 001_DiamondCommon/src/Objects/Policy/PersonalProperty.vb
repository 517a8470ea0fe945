' Maps one personal property row, keyed by policy, image, location and personal property number,
' onto a serializable data contract object whose attributes tie each protected field to a table
' column and a contract member. Each setter routes through the inherited SetFieldValue with the
' member name and True rather than assigning the field directly. The personal property number
' serves as the unit number required by the unit-number interface. The two name functions report
' that property and column by string so shared code can locate it.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
    <Serializable()>
    <DataTable("Connection_Company", "PersonalProperty", "", New String() {"policy_id", "policyimage_num", "location_num", "personalproperty_num"})>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PersonalProperty
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum
#Region "FIELDS"
        <DataField("location_num")>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
        Protected m_LocationNum As Int32

        ''' <summary>
        ''' Unlike the Int32 and Decimal fields, this one can hold Nothing, which is why UnitNum
        ''' creates it on first read.
        ''' </summary>
        <DataField("personalproperty_num")>
        <DataMember(Name:="PersonalPropertyNum", EmitDefaultValue:=False)>
        Protected m_PersonalPropertyNum As IdValue

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Int32

        <DataField("increase")>
        <DataMember(Name:="Increase", EmitDefaultValue:=False)>
        Protected m_Increase As Int32

        <DataField("subcoveragecode_id")>
        <DataMember(Name:="SubCoverageCodeId", EmitDefaultValue:=False)>
        Protected m_SubCoverageCodeId As Int32

        <DataField("premium_fullterm")>
        <DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)>
        Protected m_PremiumFullterm As Decimal

        <DataField("personalpropertytype_id")>
        <DataMember(Name:="PersonalPropertyTypeId", EmitDefaultValue:=False)>
        Protected m_PersonalPropertyTypeId As Int32

#End Region

#Region " PROPERTIES "

        ''' <summary>
        ''' Keep these strings in step with the DataMember name and DataField column declared on
        ''' m_PersonalPropertyNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "PersonalPropertyNum"
        End Function
        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "personalproperty_num"
        End Function

        ''' <summary>
        ''' The body is empty, so the parent data supplied changes neither LocationNum nor
        ''' PackagePartNum.
        ''' </summary>
        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

        Public Property LocationNum As Int32
            Get
                Return m_LocationNum
            End Get
            Set(ByVal value As Int32)
                ' The name passed is the property and DataMember name, not the field name.
                SetFieldValue(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property
        ''' <summary>
        ''' The setter reports the change as "PersonalPropertyNum" rather than "UnitNum", matching
        ''' ParentUnitNumPropertyName.
        ''' </summary>
        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' This check makes the getter never return Nothing. A read on a fresh object
                ' stores a new IdValue in the field without going through SetFieldValue.
                If Object.ReferenceEquals(m_PersonalPropertyNum, Nothing) Then
                    m_PersonalPropertyNum = New IdValue()
                End If
                Return m_PersonalPropertyNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_PersonalPropertyNum, value, "PersonalPropertyNum", True)
            End Set
        End Property

        Public Property PackagePartNum As Int32 Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property
        Public Property Increase As Int32
            Get
                Return m_Increase
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_Increase, value, "Increase", True)
            End Set
        End Property

        Public Property SubCoverageCodeId As Int32
            Get
                Return m_SubCoverageCodeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_SubCoverageCodeId, value, "SubCoverageCodeId", True)
            End Set
        End Property

        Public Property PremiumFullterm As Decimal
            Get
                Return m_PremiumFullterm
            End Get
            Set(ByVal value As Decimal)
                ' The Decimal premium follows the same SetFieldValue pattern as the Int32 members.
                SetFieldValue(m_PremiumFullterm, value, "PremiumFullterm", True)
            End Set
        End Property

        Public Property PersonalPropertyTypeId As Int32
            Get
                Return m_PersonalPropertyTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_PersonalPropertyTypeId, value, "PersonalPropertyTypeId", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
