' Holds one farm liability row of a policy image as a change-tracked record. Each field is mapped
' to a column of the FarmLiability table by DataField and to a data-contract member by DataMember.
' Every property setter passes the new value to the inherited SetFieldValue, together with the
' member's contract name. UnitNum and PackageUnitNum create their IdValue on first read, so a
' caller never receives Nothing from them. Three serialization callbacks work together on
' LinkNumber: blank text becomes Nothing just before writing, and String.Empty is put back after
' writing and after reading.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' The string array names the three key columns policy_id, policyimage_num and
    ''' farmliability_num, so two rows of one policy image are told apart only by farmliability_num.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "FarmLiability", "", _
     New String() {"policy_id", "policyimage_num", "farmliability_num"})> _
    Public Class FarmLiability
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum, IObjWithLinkNumber

#Region "  Class Data  "
        ''' <summary>
        ''' Backs UnitNum. Its column name and contract name are the same strings that
        ''' ParentUnitNumFieldName and ParentUnitNumPropertyName return, so a rename must change all
        ''' of them together.
        ''' </summary>
        <DataField("farmliability_num")> _
        <DataMember(Name:="FarmLiabilityNum", EmitDefaultValue:=False)> _
        Protected m_FarmLiabilityNum As IdValue
        <DataField("farmliability_display_num")> _
        <DataMember(Name:="FarmLiabilityDisplayNum", EmitDefaultValue:=False)> _
        Protected m_FarmLiabilityDisplayNum As Int32
        <DataField("packagepart_num")> _
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Int32
        <DataField("package_unit_num")> _
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
        Protected m_PackageUnitNum As IdValue
        <DataField("annualreceiptstype_id")> _
        <DataMember(Name:="AnnualReceiptsTypeId", EmitDefaultValue:=False)> _
        Protected m_AnnualReceiptsTypeId As Int32
        ''' <summary>
        ''' Starts as String.Empty, and the serialization callbacks below restore that value, so
        ''' readers of LinkNumber see an empty string rather than Nothing outside a write.
        ''' </summary>
        <DataField("linknumber")> _
        <DataMember(Name:="LinkNumber", EmitDefaultValue:=False)> _
        Protected m_LinkNumber As String = String.Empty
        <DataField("number_of_items")> _
        <DataMember(Name:="NumberOfItems", EmitDefaultValue:=False)> _
        Protected m_NumberOfItems As Int32
        <DataField("herbicides_pesticides_used")> _
        <DataMember(Name:="HerbicidesPesticidesUsed", EmitDefaultValue:=False)> _
        Protected m_HerbicidesPesticidesUsed As Boolean

#End Region

#Region "Interface Implementations"

#Region "Interface: IOjbWithParentUnitNum"
        ''' <summary>
        ''' The returned text matches the DataField on m_FarmLiabilityNum, and the next function
        ''' returns its DataMember name rather than the CLR property name UnitNum.
        ''' </summary>
        Function ParentUnitNumFieldName() As String Implements IObjWithParentUnitNum.ParentUnitNumFieldName
            Return "farmliability_num"
        End Function
        Function ParentUnitNumPropertyName() As String Implements IObjWithParentUnitNum.ParentUnitNumPropertyName
            Return "FarmLiabilityNum"
        End Function
        Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IObjWithParentUnitNum.SetParentNums
            Throw New NotImplementedException
        End Sub
#End Region

#Region "Interface: IPDetObjWithPackageUnitNum"
        Property UnitNum() As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                ' The getter fills the field directly instead of going through SetFieldValue, so
                ' merely reading UnitNum on a new object takes no setter path.
                If m_FarmLiabilityNum Is Nothing Then
                    m_FarmLiabilityNum = New IdValue()
                End If
                Return m_FarmLiabilityNum
            End Get
            Set(ByVal value As IdValue)
                ' The name passed is the contract name FarmLiabilityNum, not UnitNum, matching
                ' what ParentUnitNumPropertyName reports.
                SetFieldValue(Of IdValue)(m_FarmLiabilityNum, value, "FarmLiabilityNum", True)
            End Set
        End Property
        Property DisplayNum() As Int32 Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_FarmLiabilityDisplayNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_FarmLiabilityDisplayNum, value, "FarmLiabilityDisplayNum", True)
            End Set
        End Property
        Property PackagePartNum() As Int32 Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property
        Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If m_PackageUnitNum Is Nothing Then
                    m_PackageUnitNum = New IdValue()
                End If
                Return m_PackageUnitNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property
#End Region

#End Region

#Region "  Public Properties  "
        Public Property AnnualReceiptsTypeId() As Int32
            Get
                Return m_AnnualReceiptsTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_AnnualReceiptsTypeId, value, "AnnualReceiptsTypeId", True)
            End Set
        End Property

        Public Property LinkNumber() As String Implements IObjWithLinkNumber.LinkNumber
            Get
                Return m_LinkNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_LinkNumber, value, "LinkNumber", True)
            End Set
        End Property

        Public Property NumberOfItems() As Int32
            Get
                Return m_NumberOfItems
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_NumberOfItems, value, "NumberOfItems", True)
            End Set
        End Property

        Public Property HerbicidesPesticidesUsed() As Boolean
            Get
                Return m_HerbicidesPesticidesUsed
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_HerbicidesPesticidesUsed, value, "HerbicidesPesticidesUsed", True)
            End Set
        End Property

#End Region

#Region "  Friend Methods  "

        ''' <summary>
        ''' Runs before writing. With EmitDefaultValue False, a Nothing string is left out of the
        ''' output. For example, LinkNumber "   " becomes Nothing here and no LinkNumber member is
        ''' written.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_LinkNumber) Then
                m_LinkNumber = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back. A whitespace-only value such as "   "
        ''' therefore comes back as "" once the object has been serialized, not as its original
        ''' text.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_LinkNumber Is Nothing Then
                m_LinkNumber = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' The data-contract reader does not run field initializers, so an omitted LinkNumber
        ''' leaves the field Nothing. This resets it to String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_LinkNumber Is Nothing Then
                m_LinkNumber = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
