' Holds one additional-dwelling row of a policy image, mapped through its DataTable attribute to
' the AdditionalDwelling table under Connection_Company. Each column field carries both a
' DataField column name and a DataMember contract name. Every property setter calls the inherited
' SetFieldValue with that field's contract name. The address is not a column: it is a linked
' object reached through its property and through Children. Around each serialization the Calc
' string is adjusted, so blank values are left out of the output and the field holds String.Empty
' rather than Nothing afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' The attribute's column list ends with additionaldwelling_num. That is the same column
    ''' m_AdditionalDwellingNumber maps to and ParentUnitNumFieldName returns, so all three must
    ''' change together.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "AdditionalDwelling", "", "policy_id", "policyimage_num", "additionaldwelling_num")> _
    Public Class AdditionalDwelling
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum

        ''' <summary>
        ''' With EmitDefaultValue False, a zero number or a Nothing reference is omitted from
        ''' DataContract output. For example, LocationNum 0 writes no LocationNum element, and a
        ''' reader then leaves the field at 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
        <DataField("location_num")> Protected m_LocationNum As Integer

        ''' <summary>
        ''' Exposed as UnitNum rather than under its own name. The field itself can be Nothing until
        ''' UnitNum is first read.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AdditionalDwellingNumber", EmitDefaultValue:=False)> _
        <DataField("additionaldwelling_num")> Protected m_AdditionalDwellingNumber As IdValue

        <System.Runtime.Serialization.DataMember(Name:="AdditionalDwellingDisplayNumber", EmitDefaultValue:=False)> _
        <DataField("additionaldwelling_display_num")> Protected m_AdditionalDwellingDisplayNumber As Integer

        <System.Runtime.Serialization.DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        <DataField("packagepart_num")> Protected m_PackagePartNum As Integer

        <System.Runtime.Serialization.DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
        <DataField("package_unit_num")> Protected m_PackageUnitNum As IdValue

        <System.Runtime.Serialization.DataMember(Name:="NumberOfFamilies", EmitDefaultValue:=False)> _
        <DataField("number_of_families")> Protected m_NumberOfFamilies As Integer

        <System.Runtime.Serialization.DataMember(Name:="Premium", EmitDefaultValue:=False)> _
        <DataField("premium")> Protected m_Premium As Decimal

        <System.Runtime.Serialization.DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False)> _
        <DataField("premium_annual")> Protected m_PremiumAnnual As Decimal

        <System.Runtime.Serialization.DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)> _
        <DataField("premium_guaranteed_rate_period")> Protected m_PremiumGuaranteedRatePeriod As Decimal

        <System.Runtime.Serialization.DataMember(Name:="Calc", EmitDefaultValue:=False)> _
        <DataField("calc")> Protected m_Calc As String

        <System.Runtime.Serialization.DataMember(Name:="TheftLiabilityLimitId", EmitDefaultValue:=False)> _
        <DataField("theftliabilitylimit_id")> Protected m_TheftLiabilityLimitId As Integer

        <System.Runtime.Serialization.DataMember(Name:="ConsentToRatePremium", EmitDefaultValue:=False)> _
        <DataField("consenttorate_premium")> Protected m_ConsentToRatePremium As Decimal

        ''' <summary>
        ''' This field has a DataMember but no DataField. Its storage is described by the LinkTable
        ''' attribute on the Address property.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Address", EmitDefaultValue:=False)> Protected m_Address As Address

#Region "Children"

        ''' <summary>
        ''' Marked NonSerialized and not a DataMember, so the cached list never travels with the
        ''' object. After deserialization it is Nothing, and the Children getter rebuilds it on
        ''' first read.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of AdditionalDwelling)

#End Region

#Region "Properties"

        ''' <summary>
        ''' Must match the DataMember name of the dwelling-number field, which UnitNum also passes
        ''' to SetFieldValue.
        ''' </summary>
        Function ParentUnitNumPropertyName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumPropertyName
            Return "AdditionalDwellingNumber"
        End Function

        ''' <summary>
        ''' The DataField column of the same dwelling-number field, and the last column listed in
        ''' the class's DataTable attribute.
        ''' </summary>
        Function ParentUnitNumFieldName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumFieldName
            Return "additionaldwelling_num"
        End Function

        ''' <summary>
        ''' The body is empty, so calling this leaves every field as it was.
        ''' </summary>
        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub


        Public Property LocationNum As Integer
            Get
                Return m_LocationNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_LocationNum, value, "LocationNum")
            End Set
        End Property
        ''' <summary>
        ''' UnitNum and DisplayNum pass AdditionalDwellingNumber and AdditionalDwellingDisplayNumber
        ''' to SetFieldValue, not their own property names, matching the DataMember names of their
        ''' fields.
        ''' </summary>
        Public Property UnitNum As IdValue Implements IPDetObjWithPackageUnitNum.UnitNum
            Get
                ' Reading never returns Nothing. A missing value is replaced by a new IdValue
                ' assigned straight to the field, without going through SetFieldValue.
                If m_AdditionalDwellingNumber Is Nothing Then m_AdditionalDwellingNumber = New IdValue
                Return m_AdditionalDwellingNumber
            End Get
            Set(value As IdValue)
                SetFieldValue(m_AdditionalDwellingNumber, value, "AdditionalDwellingNumber")
            End Set
        End Property
        Public Property DisplayNum As Integer Implements IPDetObjWithPackageUnitNum.DisplayNum
            Get
                Return m_AdditionalDwellingDisplayNumber
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdditionalDwellingDisplayNumber, value, "AdditionalDwellingDisplayNumber")
            End Set
        End Property

        Public Property PackagePartNum As Integer Implements IPDetObjWithPackageUnitNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property
        Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Same on-demand creation as UnitNum, so PackageUnitNum never reads as Nothing.
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue
                Return m_PackageUnitNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum")
            End Set
        End Property

        Public Property NumberOfFamilies As Integer
            Get
                Return m_NumberOfFamilies
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfFamilies, value, "NumberOfFamilies")
            End Set
        End Property

        Public Property Premium As Decimal
            Get
                Return m_Premium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Premium, value, "Premium")
            End Set
        End Property

        Public Property PremiumAnnual As Decimal
            Get
                Return m_PremiumAnnual
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumAnnual, value, "PremiumAnnual")
            End Set
        End Property

        Public Property PremiumGuaranteedRatePeriod As Decimal
            Get
                Return m_PremiumGuaranteedRatePeriod
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumGuaranteedRatePeriod, value, "PremiumGuaranteedRatePeriod")
            End Set
        End Property

        ''' <summary>
        ''' Calc can be set to Nothing here, but the serialization hooks below turn Nothing into
        ''' String.Empty after each serialize and deserialize.
        ''' </summary>
        Public Property Calc As String
            Get
                Return m_Calc
            End Get
            Set(value As String)
                SetFieldValue(m_Calc, value, "Calc")
            End Set
        End Property

        Public Property TheftLiabilityLimitId As Integer
            Get
                Return m_TheftLiabilityLimitId
            End Get
            Set(value As Integer)
                SetFieldValue(m_TheftLiabilityLimitId, value, "TheftLiabilityLimitId")
            End Set
        End Property

        Public Property ConsentToRatePremium As Decimal
            Get
                Return m_ConsentToRatePremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ConsentToRatePremium, value, "ConsentToRatePremium")
            End Set
        End Property



        ''' <summary>
        ''' Represents Address ObjectMetaData
        ''' </summary>
        ''' <remarks></remarks>
        <LinkTable("AdditionalDwellingAddressLink", New String() {"policy_id", "policyimage_num", "additionaldwelling_num", "address_id"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Address As Address
            Get
                ' The placeholder goes straight into the field, not through SetFieldValue.
                ' ResetIsChanged is then called on it before it is returned.
                If m_Address Is Nothing Then
                    m_Address = New Address
                    m_Address.ResetIsChanged()
                End If
                Return m_Address
            End Get
            Set(value As Address)
                SetFieldValue(m_Address, value, "Address")
            End Set
        End Property


#End Region

#Region "Public Overrides"  ' ============================================= Public Overrides ==

        Public Overrides ReadOnly Property Children As Objects.Children
            Get
                ' Built on first read and then cached. It wraps the base class's children and adds
                ' Address.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of AdditionalDwelling)(MyBase.Children)
                    With m_Children
                        ' The getter lambda reads x.Address, so walking Children reaches the same
                        ' on-demand placeholder as a direct caller. The setter lambda assigns
                        ' through the property and so through SetFieldValue.
                        .Add("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
                    End With
                End If
                Return m_Children
            End Get
        End Property
#End Region

#Region "Serialization"

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A value such as "   " becomes Nothing here. Because of EmitDefaultValue False, no
            ' Calc element is then written.
            If String.IsNullOrWhiteSpace(m_Calc) Then m_Calc = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing, so the instance holds a string again. The original whitespace is
            ' not put back: "   " becomes String.Empty on this object.
            If m_Calc Is Nothing Then m_Calc = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A stream without a Calc element leaves the field Nothing. This turns it into
            ' String.Empty, so a deserialized object never holds Nothing in Calc.
            If m_Calc Is Nothing Then m_Calc = String.Empty
        End Sub

#End Region


    End Class
End Namespace
