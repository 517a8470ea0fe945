' Maps one BusinessOwnersInformationOtherThanContractors row, keyed by policy, image and its own
' number, onto a data contract object. It carries package part and unit numbers, a display number,
' a location count, rating figures and a link number. Every setter passes the field, the value and
' its DataMember name to the inherited SetFieldValue, and the IdValue getters create their value
' on first read. Several members start from non-zero defaults and are always emitted, while a
' blank link number is swapped to Nothing only during serialization so that it is omitted.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "BusinessOwnersInformationOtherThanContractors", "", New String() {"policy_id", "policyimage_num", "businessownersinformationotherthancontractors_num"})>
Partial Public Class BusinessOwnersInformationOtherThanContractors
    Inherits InsPolicyDetailTableObject
    Implements IPDetObjWithPackageUnitNum, IPDetObjWithDisplayNum, IObjWithLinkNumber

#Region " Properties "
    <DataField("businessownersinformationotherthancontractors_num")>
    <DataMember(Name:="BusinessOwnersInformationOtherThanContractorsNum", EmitDefaultValue:=False)>
    Protected m_BusinessOwnersInformationOtherThanContractorsNum As IdValue
    ''' <summary>
    ''' Created on first read, so UnitNum is never Nothing. The name passed on set is the DataMember
    ''' name that ParentUnitNumPropertyName also returns.
    ''' </summary>
    Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            If m_BusinessOwnersInformationOtherThanContractorsNum Is Nothing Then m_BusinessOwnersInformationOtherThanContractorsNum = New IdValue

            Return m_BusinessOwnersInformationOtherThanContractorsNum
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(Of IdValue)(m_BusinessOwnersInformationOtherThanContractorsNum, value, "BusinessOwnersInformationOtherThanContractorsNum", True)
        End Set
    End Property

    ''' <summary>
    ''' The field name orders its words differently from the DataMember name; the setter passes the
    ''' DataMember name, not the field name.
    ''' </summary>
    <DataField("businessownersinformationotherthancontractors_display_num")>
    <DataMember(Name:="BusinessOwnersInformationOtherThanContractorsDisplayNum", EmitDefaultValue:=False)>
    Protected m_BusinessOwnersInformationDisplayOtherThanContractorsNum As Integer
    Public Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
        Get
            Return m_BusinessOwnersInformationDisplayOtherThanContractorsNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_BusinessOwnersInformationDisplayOtherThanContractorsNum, value, "BusinessOwnersInformationOtherThanContractorsDisplayNum", True)
        End Set
    End Property

    <DataField("packagepart_num")>
    <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
    Protected m_PackagePartNum As Integer
    Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
        End Set
    End Property

    <DataField("package_unit_num")>
    <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
    Protected m_PackageUnitNum As IdValue
    ''' <summary>
    ''' Created on first read like UnitNum, so PackageUnitNum is never Nothing.
    ''' </summary>
    Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
        Get
            If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue

            Return m_PackageUnitNum
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(Of IdValue)(m_PackageUnitNum, value, "PackageUnitNum", True)
        End Set
    End Property

    <DataField("numberoflocations")>
    <DataMember(Name:="NumberOfLocations", EmitDefaultValue:=False)>
    Protected m_NumberOfLocations As Integer
    Public Property NumberOfLocations As Integer
        Get
            Return m_NumberOfLocations
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_NumberOfLocations, value, "NumberOfLocations", True)
        End Set
    End Property

    ''' <summary>
    ''' Starts as True and has EmitDefaultValue:=True, so a False value is still written.
    ''' DataContract deserialization does not run field initializers, so a member missing from the
    ''' input would read back as False rather than True.
    ''' </summary>
    <DataField("manuallyrated")>
    <DataMember(Name:="ManuallyRated", EmitDefaultValue:=True)>
    Protected m_ManuallyRated As Boolean = True
    Public Property ManuallyRated As Boolean
        Get
            Return m_ManuallyRated
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(Of Boolean)(m_ManuallyRated, value, "ManuallyRated", True)
        End Set
    End Property

    ''' <summary>
    ''' Defaults to 1 and is always emitted, so a factor of 0 is written explicitly rather than
    ''' dropped.
    ''' </summary>
    <DataField("judgmentfactor")>
    <DataMember(Name:="JudgmentFactor", EmitDefaultValue:=True)>
    Protected m_JudgmentFactor As Decimal = 1
    Public Property JudgmentFactor As Decimal
        Get
            Return m_JudgmentFactor
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(Of Decimal)(m_JudgmentFactor, value, "JudgmentFactor", True)
        End Set
    End Property

    ''' <summary>
    ''' Nothing for a Decimal is 0, so this premium starts at 0, and with EmitDefaultValue:=False a
    ''' 0 value is left out of the output; FullTermPremium and Rate behave the same way.
    ''' </summary>
    <DataField("manualpremium")>
    <DataMember(Name:="ManualPremium", EmitDefaultValue:=False)>
    Protected m_ManualPremium As Decimal = Nothing
    Public Property ManualPremium As Decimal
        Get
            Return m_ManualPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(Of Decimal)(m_ManualPremium, value, "ManualPremium", True)
        End Set
    End Property

    <DataField("premium_fullterm")>
    <DataMember(Name:="FullTermPremium", EmitDefaultValue:=False)>
    Protected m_FullTermPremium As Decimal = Nothing
    Public Property FullTermPremium As Decimal
        Get
            Return m_FullTermPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(Of Decimal)(m_FullTermPremium, value, "FullTermPremium", True)
        End Set
    End Property

    <DataField("rate")>
    <DataMember(Name:="Rate", EmitDefaultValue:=False)>
    Protected m_Rate As Decimal = Nothing
    Public Property Rate As Decimal
        Get
            Return m_Rate
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(Of Decimal)(m_Rate, value, "Rate", True)
        End Set
    End Property

    ''' <summary>
    ''' Starts at 1 and is always emitted, so the default basis id 1 travels with the object, and so
    ''' would a 0.
    ''' </summary>
    <DataField("coveragebasistype_id")>
    <DataMember(Name:="CoverageBasisTypeId", EmitDefaultValue:=True)>
    Protected m_CoverageBasisTypeId As Integer = 1
    Public Property CoverageBasisTypeId As Integer
        Get
            Return m_CoverageBasisTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_CoverageBasisTypeId, value, "CoverageBasisTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' Starts as an empty string; the serialization callbacks below turn a blank value into Nothing
    ''' only while writing.
    ''' </summary>
    <DataField("linknumber")>
    <DataMember(Name:="LinkNumber", EmitDefaultValue:=False)>
    Protected m_LinkNumber As String = ""
    Public Property LinkNumber As String Implements IObjWithLinkNumber.LinkNumber
        Get
            Return m_LinkNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_LinkNumber, value, "LinkNumber", True)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Repeats the DataMember name on the key field, as ParentUnitNumFieldName repeats its
    ''' DataField column, so both must change with those attributes.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
        Return "BusinessOwnersInformationOtherThanContractorsNum"
    End Function

    Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
        Return "businessownersinformationotherthancontractors_num"
    End Function

    ''' <summary>
    ''' Does nothing with parentDatas.
    ''' </summary>
    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
    End Sub

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        ' A blank or whitespace-only link number becomes Nothing, so EmitDefaultValue:=False omits
        ' it.
        If String.IsNullOrWhiteSpace(m_LinkNumber) = True Then m_LinkNumber = Nothing

    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        ' Put back to String.Empty after writing, so a whitespace-only number such as " " is left
        ' empty rather than restored.
        If m_LinkNumber Is Nothing Then m_LinkNumber = String.Empty

    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        ' An omitted LinkNumber deserializes as Nothing; this restores the empty-string default.
        If m_LinkNumber Is Nothing Then m_LinkNumber = String.Empty

    End Sub
End Class
End Namespace
