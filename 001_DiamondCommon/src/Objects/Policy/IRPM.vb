' Holds one set of schedule rating values for a policy image as decimal fields, plus a package
' part number and a unit number. Each field maps to a column of the IRPMCredit table through its
' DataField attribute, and the table is keyed by policy_id and policyimage_num. The same fields
' carry DataMember names for data contract serialization. Every setter hands its field, the new
' value and a name to the inherited SetFieldValue instead of assigning directly. The unit number
' is exposed as UnitNum but stored, named and serialized as IRPMCreditNum, which is what the two
' ParentUnitNum name functions report.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' Represents the IRPMCredit schedule rating object.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), DataTable("Connection_Company", "IRPMCredit", "", New String() {"policy_id", "policyimage_num"})> _
    Partial Public Class IRPM
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum
        Implements IPDetObjWithUnitNum

#Region "Fields"

        ''' <summary>
        ''' Protected rather than private, so derived types and other parts of this partial class
        ''' can reach it. With EmitDefaultValue off, a value of 0 is left out of serialized output
        ''' and reads back as 0, because 0 is the Int32 default.
        ''' </summary>
        <Attributes.DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Int32

        ''' <summary>
        ''' The decimal rating fields below share one pattern: each maps to the column named in
        ''' DataField and to its DataMember name. A value of 0 is not emitted, which round-trips
        ''' unchanged because a missing member leaves the field at its 0 default.
        ''' </summary>
        <Attributes.DataField("careandcondition"), DataMember(Name:="CareAndCondition", EmitDefaultValue:=False)> _
        Private m_CareAndCondition As Decimal

        <Attributes.DataField("classificationvariation"), DataMember(Name:="ClassificationVariation", EmitDefaultValue:=False)> _
        Private m_ClassificationVariation As Decimal

        <Attributes.DataField("cooperation"), DataMember(Name:="Cooperation", EmitDefaultValue:=False)> _
        Private m_Cooperation As Decimal

        <Attributes.DataField("damagesusceptibility"), DataMember(Name:="DamageSusceptibility", EmitDefaultValue:=False)> _
        Private m_DamageSusceptibility As Decimal

        <Attributes.DataField("dispersionofconcentration"), DataMember(Name:="DispersionOfConcentration", EmitDefaultValue:=False)> _
        Private m_DispersionOfConcentration As Decimal

        <Attributes.DataField("structurefeatures"), DataMember(Name:="StructureFeatures", EmitDefaultValue:=False)> _
        Private m_StructureFeatures As Decimal

        <Attributes.DataField("employees"), DataMember(Name:="Employees", EmitDefaultValue:=False)> _
        Private m_Employees As Decimal

        <Attributes.DataField("location"), DataMember(Name:="Location", EmitDefaultValue:=False)> _
        Private m_Location As Decimal

        <Attributes.DataField("miscellaneousprotect"), DataMember(Name:="MiscellaneousProtect", EmitDefaultValue:=False)> _
        Private m_MiscellaneousProtect As Decimal

        <Attributes.DataField("roofcondition"), DataMember(Name:="RoofCondition", EmitDefaultValue:=False)> _
        Private m_RoofCondition As Decimal

        <Attributes.DataField("storagepractices"), DataMember(Name:="StoragePractices", EmitDefaultValue:=False)> _
        Private m_StoragePractices As Decimal

        <Attributes.DataField("pastlosses"), DataMember(Name:="PastLosses", EmitDefaultValue:=False)> _
        Private m_PastLosses As Decimal

        <Attributes.DataField("supporting_business_amount"), DataMember(Name:="SupportingBusinessAmount", EmitDefaultValue:=False)> _
        Private m_SupportingBusinessAmount As Decimal

        <Attributes.DataField("rice_hulls_or_flame_retardant_amount"), DataMember(Name:="RiceHullsOrFlameRetardantAmount", EmitDefaultValue:=False)> _
        Private m_RiceHullsOrFlameRetardantAmount As Decimal

        <Attributes.DataField("on_site_inspections_by_turkey_provider_amount"), DataMember(Name:="OnSiteInspectionsByTurkeyProviderAmount", EmitDefaultValue:=False)> _
        Private m_OnSiteInspectionsByTurkeyProviderAmount As Decimal

        ''' <summary>
        ''' Backing store for UnitNum. Its column irpmcredit_num and member name IRPMCreditNum
        ''' differ from the property name. ParentUnitNumPropertyName and ParentUnitNumFieldName
        ''' return exactly these two strings, so a rename must be made in both places. Because it is
        ''' a reference, it is omitted from serialized output only while it is Nothing.
        ''' </summary>
        <Attributes.DataField("irpmcredit_num"), DataMember(Name:="IRPMCreditNum", EmitDefaultValue:=False)> _
        Protected m_IRPMCreditNum As IdValue

        ''' <summary>
        ''' The column name ends in amount while the member and property names do not; serialized
        ''' data uses the DataMember name and the table uses the DataField name.
        ''' </summary>
        <Attributes.DataField("safety_programs_or_other_safety_measures_amount"), DataMember(Name:="SafetyProgramsOrOtherSafetyMeasures", EmitDefaultValue:=False)> _
        Private m_SafetyProgramsOrOtherSafetyMeasures As Decimal

#End Region

        ''' <summary>
        ''' Reports the name under which the unit number is stored. It matches the name passed to
        ''' SetFieldValue in the UnitNum setter, not the property name UnitNum itself.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "IRPMCreditNum"
        End Function

        ''' <summary>
        ''' Reports the column name from the DataField attribute on m_IRPMCreditNum.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "irpmcredit_num"
        End Function

        ''' <summary>
        ''' Receives the parent data but keeps none of it, since the body is empty.
        ''' </summary>
        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

#Region "Properties"

        Public Property PackagePartNum() As Int32 Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return Me.m_PackagePartNum
            End Get
            Set(value As Int32)
                ' Passes the property's own name, PackagePartNum, unlike the UnitNum setter
                ' further down.
                SetFieldValue(Of Int32)(Me.m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property CareAndCondition() As Decimal
            Get
                Return Me.m_CareAndCondition
            End Get
            Set(value As Decimal)
                ' Like every setter here, passes True as the last argument to SetFieldValue. For
                ' each decimal property, the name given equals the property's own name.
                SetFieldValue(Of Decimal)(Me.m_CareAndCondition, value, "CareAndCondition", True)
            End Set
        End Property

        Public Property ClassificationVariation() As Decimal
            Get
                Return Me.m_ClassificationVariation
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(Me.m_ClassificationVariation, value, "ClassificationVariation", True)
            End Set
        End Property

        Public Property Cooperation() As Decimal
            Get
                Return Me.m_Cooperation
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(Me.m_Cooperation, value, "Cooperation", True)
            End Set
        End Property

        Public Property DamageSusceptibility() As Decimal
            Get
                Return Me.m_DamageSusceptibility
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(Me.m_DamageSusceptibility, value, "DamageSusceptibility", True)
            End Set
        End Property

        Public Property DispersionOfConcentration() As Decimal
            Get
                Return Me.m_DispersionOfConcentration
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(Me.m_DispersionOfConcentration, value, "DispersionOfConcentration", True)
            End Set
        End Property

        Public Property StructureFeatures() As Decimal
            Get
                Return Me.m_StructureFeatures
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(Me.m_StructureFeatures, value, "StructureFeatures", True)
            End Set
        End Property

        Public Property Employees() As Decimal
            Get
                Return Me.m_Employees
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(Me.m_Employees, value, "Employees", True)
            End Set
        End Property

        Public Property Location() As Decimal
            Get
                Return Me.m_Location
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(Me.m_Location, value, "Location", True)
            End Set
        End Property

        Public Property MiscellaneousProtect() As Decimal
            Get
                Return Me.m_MiscellaneousProtect
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(Me.m_MiscellaneousProtect, value, "MiscellaneousProtect", True)
            End Set
        End Property

        Public Property RoofCondition() As Decimal
            Get
                Return Me.m_RoofCondition
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(Me.m_RoofCondition, value, "RoofCondition", True)
            End Set
        End Property

        Public Property StoragePractices() As Decimal
            Get
                Return Me.m_StoragePractices
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(Me.m_StoragePractices, value, "StoragePractices", True)
            End Set
        End Property

        Public Property PastLosses() As Decimal
            Get
                Return Me.m_PastLosses
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(Me.m_PastLosses, value, "PastLosses", True)
            End Set
        End Property

        Public Property SupportingBusinessAmount() As Decimal
            Get
                Return Me.m_SupportingBusinessAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(Me.m_SupportingBusinessAmount, value, "SupportingBusinessAmount", True)
            End Set
        End Property

        Public Property RiceHullsOrFlameRetardantAmount() As Decimal
            Get
                Return Me.m_RiceHullsOrFlameRetardantAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(Me.m_RiceHullsOrFlameRetardantAmount, value, "RiceHullsOrFlameRetardantAmount", True)
            End Set
        End Property

        Public Property OnSiteInspectionsByTurkeyProviderAmount() As Decimal
            Get
                Return Me.m_OnSiteInspectionsByTurkeyProviderAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(Me.m_OnSiteInspectionsByTurkeyProviderAmount, value, "OnSiteInspectionsByTurkeyProviderAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' Unit number required by IObjWithUnitNum, kept in m_IRPMCreditNum.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' Lazily creates an empty IdValue so the getter never returns Nothing. A read
                ' therefore sets the field without going through SetFieldValue, and from then on
                ' the member is no longer Nothing and is emitted when serialized.
                If m_IRPMCreditNum Is Nothing Then
                    m_IRPMCreditNum = New IdValue
                End If
                Return Me.m_IRPMCreditNum
            End Get
            Set(value As IdValue)
                ' Passes IRPMCreditNum, not UnitNum, as the name, matching
                ' ParentUnitNumPropertyName. If the field is Nothing after a set, the next read
                ' replaces it with a new IdValue.
                SetFieldValue(Of IdValue)(Me.m_IRPMCreditNum, value, "IRPMCreditNum", True)
            End Set
        End Property


        ''' <summary>
        ''' Its column, member name and property name come from the attributes on
        ''' m_SafetyProgramsOrOtherSafetyMeasures above, and the setter reports the property name as
        ''' the changed field.
        ''' </summary>
        Public Property SafetyProgramsOrOtherSafetyMeasures As Decimal
            Get
                Return Me.m_SafetyProgramsOrOtherSafetyMeasures
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(Me.m_SafetyProgramsOrOtherSafetyMeasures, value, "SafetyProgramsOrOtherSafetyMeasures", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
