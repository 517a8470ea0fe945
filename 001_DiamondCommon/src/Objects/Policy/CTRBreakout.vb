' Maps one breakout row under a location of a policy image to a data contract. The row holds an
' identifier, a display number, a type id, four premium amounts, and links to a package part and a
' package unit. Two functions return the unit identifier's name as a property name and as a column
' name, matching the DataMember and DataField of m_CTRBreakoutNum. Identifier properties create an
' IdValue on first read, so they never return Nothing. Every setter routes its change through the
' inherited SetFieldValue with the contract member name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports XML = System.Xml
Imports XSD = System.Xml.Schema
Imports XPath = System.Xml.XPath
Imports Generic = System.Collections.Generic


Namespace Objects.Policy

    ''' <summary>
    ''' Represents a CTR Breakout object
    ''' </summary>
    <DataTable("Connection_Company", "CTRBreakout", "", New String() {"policy_id", "policyimage_num", "location_num", "ctrbreakout_num"})> _
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Partial Public Class CTRBreakout
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackageUnitNum


        Public Sub New()
        End Sub


#Region " Fields "

        ''' <summary>
        ''' Exposed through UnitNum rather than a property of its own name; the text CTRBreakoutNum
        ''' still appears as the contract member name and as the name given to SetFieldValue.
        ''' </summary>
        <DataField("ctrbreakout_num")> _
        <DataMember(Name:="CTRBreakoutNum", EmitDefaultValue:=False)> _
         Protected m_CTRBreakoutNum As IdValue

        ''' <summary>
        ''' The display number is a separate plain integer from the identifier, so the two can
        ''' differ; zero is omitted when writing because of EmitDefaultValue False.
        ''' </summary>
        <DataField("ctrbreakout_display_num")> _
        <DataMember(Name:="CTRBreakoutDisplayNum", EmitDefaultValue:=False)> _
         Protected m_CTRBreakoutDisplayNum As Int32

        <DataField("ctrbreakouttype_id")> _
        <DataMember(Name:="CTRBreakoutTypeID", EmitDefaultValue:=False)> _
         Protected m_CTRBreakoutTypeID As Int16

        ''' <summary>
        ''' Premium amounts are Decimal with EmitDefaultValue False, so a zero premium is not
        ''' written and reads back as zero.
        ''' </summary>
        <DataField("other_than_wind_premium")> _
        <DataMember(Name:="OtherThanWindPremium", EmitDefaultValue:=False)> _
         Protected m_OtherThanWindPremium As Decimal

        <DataField("hurricane_component_premium")> _
        <DataMember(Name:="HurricaneComponentPremium", EmitDefaultValue:=False)> _
         Protected m_HurricaneComponentPremium As Decimal

        <DataField("non_hurricane_component_premium ")> _
        <DataMember(Name:="NonHurricaneComponentPremium", EmitDefaultValue:=False)> _
         Protected m_NonHurricaneComponentPremium As Decimal

        <DataField("total_ctr_premium")> _
        <DataMember(Name:="TotalCTRPremium", EmitDefaultValue:=False)> _
         Protected m_TotalCTRPremium As Decimal

        <DataField("packagepart_num")> _
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Int32

        <DataField("package_unit_num")> _
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
         Protected m_PackageUnitNum As IdValue

#End Region

#Region " Shadows and Implemented Methods and Attributes "

        ''' <summary>
        ''' Returns the same text as the DataMember name of m_CTRBreakoutNum and the name the
        ''' UnitNum setter passes to SetFieldValue; these three strings agree only while they are
        ''' renamed together.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "CTRBreakoutNum"
        End Function

        ''' <summary>
        ''' Matches the DataField column of m_CTRBreakoutNum, the column form of the name returned
        ''' just above.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "ctrbreakout_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' The unique identifier for this object
        ''' </summary>
        Public Overloads Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' Lazily creates an empty IdValue so callers can read or change the identifier
                ' without a null check; the new value is assigned to the field directly here, not
                ' through SetFieldValue.
                If m_CTRBreakoutNum Is Nothing Then m_CTRBreakoutNum = New IdValue
                Return m_CTRBreakoutNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_CTRBreakoutNum, value, "CTRBreakoutNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Backed by m_CTRBreakoutDisplayNum, which is separate from the identifier returned by
        ''' UnitNum.
        ''' </summary>
        Public Overloads Property DisplayNum() As Int32 Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_CTRBreakoutDisplayNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_CTRBreakoutDisplayNum, value, "CTRBreakoutDisplayNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Type Id for the CTR Breakout
        ''' </summary>
        Public Overloads Property CTRBreakoutTypeID() As Int16
            Get
                Return m_CTRBreakoutTypeID
            End Get
            Set(ByVal value As Int16)
                SetFieldValue(Of Int16)(m_CTRBreakoutTypeID, value, "CTRBreakoutTypeID", True)
            End Set
        End Property
        Public Overloads Property OtherThanWindPremium() As Decimal
            Get
                Return m_OtherThanWindPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_OtherThanWindPremium, value, "OtherThanWindPremium", True)
            End Set
        End Property


        Public Overloads Property HurricaneComponentPremium() As Decimal
            Get
                Return m_HurricaneComponentPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_HurricaneComponentPremium, value, "HurricaneComponentPremium", True)
            End Set
        End Property

        Public Overloads Property NonHurricaneComponentPremium() As Decimal
            Get
                Return m_NonHurricaneComponentPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_NonHurricaneComponentPremium, value, "NonHurricaneComponentPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored as given; nothing in this class derives the total from the other premium fields.
        ''' </summary>
        Public Overloads Property TotalCTRPremium() As Decimal
            Get
                Return m_TotalCTRPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_TotalCTRPremium, value, "TotalCTRPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' Unique identifier for the related  Package Part object
        ''' </summary>
        Public Overloads Property PackagePartNum() As Integer Implements Diamond.Common.Objects.Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                ' A plain Int32 link, so unlike PackageUnitNum it has no on-demand creation and
                ' defaults to zero.
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Unique identifier for the related package unit
        ''' </summary>
        Public Overloads Property PackageUnitNum() As IdValue Implements Diamond.Common.Objects.Interfaces.IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Same lazy creation as UnitNum, so the package unit link is never returned as
                ' Nothing, even when its member was omitted during deserialization.
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue
                Return m_PackageUnitNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property
#End Region

    End Class

End Namespace
