' Holds one policy detail record keyed by policy, image, location and its own number, with a
' free-text description, a limit and several premium figures. Fields carry a DataMember name for
' serialization and a DataField column name. Properties read fields directly and write through the
' inherited SetFieldValue. UnitNum and PackageUnitNum create an IdValue when first read. The
' serialization callbacks temporarily null out blank Description and Calc values so they are not
' written, then restore String.Empty after writing or reading.
#Region "Usings"

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.ComponentModel
Imports System.Runtime.Serialization

#End Region

Namespace Objects.Policy

#Region "UnitOwnersOtherStructure"

    ''' <summary>
    ''' The key column at the end of this list is written in mixed case, while
    ''' ParentUnitNumFieldName and the DataField on m_UnitOwnersOtherStructuresNumber use lower
    ''' case.
    ''' </summary>
    <Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "UnitOwnersOtherStructures", "", "policy_id", "policyimage_num", "location_num", "UnitOwnersOtherStructures_num")>
    Public Class UnitOwnersOtherStructure
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum

#Region "Member Variables"

        <DataMember(Name:="LocationNum", EmitDefaultValue:=False), DataField("location_num")> _
        Protected m_LocationNum As Integer

        ''' <summary>
        ''' Backs UnitNum. Its DataMember name is the one ParentUnitNumPropertyName returns and the
        ''' UnitNum setter hands to SetFieldValue.
        ''' </summary>
        <DataMember(Name:="UnitOwnersOtherStructuresNumber", EmitDefaultValue:=False), DataField("unitownersotherstructures_num")> _
        Protected m_UnitOwnersOtherStructuresNumber As IdValue

        <DataMember(Name:="UnitOwnersOtherStructuresDisplayNumber", EmitDefaultValue:=False), DataField("unitownersotherstructures_display_num")> _
        Protected m_UnitOwnersOtherStructuresDisplayNumber As Integer

        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False), DataField("packagepart_num")> _
        Protected m_PackagePartNum As Integer

        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False), DataField("package_unit_num")> _
        Protected m_PackageUnitNum As IdValue

        ''' <summary>
        ''' The column is dscr, not description, so queries must use that name. The field starts as
        ''' String.Empty, so Description is non-null outside serialization.
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False), DataField("dscr")> _
        Protected m_Description As String = String.Empty

        <DataMember(Name:="Limit", EmitDefaultValue:=False), DataField("limit")> _
        Protected m_Limit As Decimal

        <DataMember(Name:="Premium", EmitDefaultValue:=False), DataField("premium")> _
        Protected m_Premium As Decimal

        <DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False), DataField("premium_annual")> _
        Protected m_PremiumAnnual As Decimal

        <DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False), DataField("premium_guaranteed_rate_period")> _
        Protected m_PremiumGuaranteedRatePeriod As Decimal

        ''' <summary>
        ''' Has no initializer, so Calc is Nothing on a new object until it is set or a
        ''' serialization callback runs.
        ''' </summary>
        <DataMember(Name:="Calc", EmitDefaultValue:=False), DataField("calc")> _
        Protected m_Calc As String


#End Region

        ''' <summary>
        ''' Returns the field's serialized name, not the CLR property name UnitNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "UnitOwnersOtherStructuresNumber"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "unitownersotherstructures_num"
        End Function

		Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
			Throw New NotImplementedException()
		End Sub

		Public Property LocationNum As Integer
            Get
                Return m_LocationNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_LocationNum, Value, "LocationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter never returns Nothing. A missing number becomes a new IdValue, assigned
        ''' directly rather than through SetFieldValue.
        ''' </summary>
        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_UnitOwnersOtherStructuresNumber Is Nothing Then m_UnitOwnersOtherStructuresNumber = New IdValue
                Return m_UnitOwnersOtherStructuresNumber
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_UnitOwnersOtherStructuresNumber, Value, "UnitOwnersOtherStructuresNumber", True)
            End Set
        End Property

        Public Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_UnitOwnersOtherStructuresDisplayNumber
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UnitOwnersOtherStructuresDisplayNumber, Value, "UnitOwnersOtherStructuresDisplayNumber", True)
            End Set
        End Property


        Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PackagePartNum, Value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Uses the same lazy creation as UnitNum for the package unit number.
        ''' </summary>
        Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue
                Return m_PackageUnitNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_PackageUnitNum, Value, "PackageUnitNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The setter passes "Description", the DataMember name, to SetFieldValue, as every
        ''' property here passes its field's DataMember name.
        ''' </summary>
        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property


        Public Property Limit As Decimal
            Get
                Return m_Limit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_Limit, Value, "Limit", True)
            End Set
        End Property


        Public Property Premium As Decimal
            Get
                Return m_Premium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_Premium, Value, "Premium", True)
            End Set
        End Property


        Public Property PremiumAnnual As Decimal
            Get
                Return m_PremiumAnnual
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_PremiumAnnual, Value, "PremiumAnnual", True)
            End Set
        End Property

        Public Property PremiumGuaranteedRatePeriod As Decimal
            Get
                Return m_PremiumGuaranteedRatePeriod
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_PremiumGuaranteedRatePeriod, Value, "PremiumGuaranteedRatePeriod", True)
            End Set
        End Property


        Public Property Calc As String
            Get
                Return m_Calc
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Calc, Value, "Calc", True)
            End Set
        End Property


        ''' <summary>
        ''' "" or whitespace is not the string default, so EmitDefaultValue False would still write
        ''' it. Setting such a value to Nothing here makes the serializer omit it; for example, a
        ''' Description of " " is left out.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_Calc) Then m_Calc = Nothing

        End Sub

        ''' <summary>
        ''' Brings both strings back to String.Empty after writing. A Description of " " ends as "",
        ''' not as its original space.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Calc Is Nothing Then m_Calc = String.Empty

        End Sub

        ''' <summary>
        ''' Description or Calc missing from the input reads back as Nothing and becomes
        ''' String.Empty here.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Calc Is Nothing Then m_Calc = String.Empty

        End Sub

    End Class

#End Region

End Namespace
