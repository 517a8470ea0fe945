' Holds a policy's residence data (years at addresses, ownership and discount flags, a policy
' number and an expiration date) as a data-contract object mapped to ResidenceInfo columns, with a
' child collection of ResidenceInfoDetail items. Its unit number is stored as ResidenceInfoNum,
' and ParentUnitNumPropertyName and ParentUnitNumFieldName report those names. The Children
' registry exposes the detail collection through getter and setter delegates. IsEmpty judges the
' data fields and asks each detail for its own IsEmpty. Serialization hooks blank and restore the
' one string and the one date as RenewalUnderwriting does.
Option Explicit On

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), KnownType(GetType(ResidenceInfoDetail)), DataLoader("Connection_Company", "ResidenceInfo"), DataTable("Connection_Company", "ResidenceInfo", "", New String() {"policy_id", "policyimage_num", "residenceinfo_num"})> _
Partial Public Class ResidenceInfo
    Inherits InsPolicyDetailTableObject
    Implements Interfaces.IPDetObjWithPackagePartNum
    Implements Interfaces.IPDetObjWithUnitNum

#Region "Declares"
    ''' <summary>
    ''' Backs UnitNum and is created lazily by that getter.
    ''' </summary>
    <DataField("residenceinfo_num"), DataMember(Name:="ResidenceInfoNum", EmitDefaultValue:=False)> _
    Protected m_ResidenceInfoNum As IdValue

    <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
    Protected m_PackagePartNum As Integer

    <DataField("years_at_previous_address"), DataMember(Name:="YearsAtPreviousAddress", EmitDefaultValue:=False)> _
    Protected m_YearsAtPreviousAddress As Integer

    <DataField("years_at_current_address"), DataMember(Name:="YearsAtCurrentAddress", EmitDefaultValue:=False)> _
    Protected m_YearsAtCurrentAddress As Integer

    <DataField("homediscount"), DataMember(Name:="HomeDiscount", EmitDefaultValue:=False)> _
    Protected m_HomeDiscount As Boolean

    <DataField("owned"), DataMember(Name:="Owned", EmitDefaultValue:=False)> _
    Protected m_Owned As Boolean

    <DataField("policynum"), DataMember(Name:="PolicyNum", EmitDefaultValue:=False)> _
    Protected m_PolicyNum As String = String.Empty

    <DataField("exp_date"), DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
    Protected m_ExpirationDate As InsDateTime

    <DataField("currentresidencetype_id"), DataMember(Name:="CurrentResidenceTypeId", EmitDefaultValue:=False)> _
    Protected m_CurrentResidenceTypeId As Integer

    <DataField("require_prior_address"), DataMember(Name:="RequirePriorAddress", EmitDefaultValue:=False)> _
    Protected m_RequirePriorAddress As Boolean

    ''' <summary>
    ''' Holds a cached registry that is not serialized and is not a DataMember, so it is Nothing on
    ''' a deserialized copy and is rebuilt on first Children access.
    ''' </summary>
    <NonSerialized()> _
    Private m_Children As Children(Of ResidenceInfo)
    ''' <summary>
    ''' Unlike the fields above it has no DataField attribute, so it travels only as a DataMember
    ''' and is registered in Children.
    ''' </summary>
    <DataMember(Name:="ResidenceInfoDetails", EmitDefaultValue:=False)>
    Protected m_ResidenceInfoDetails As InsCollection(Of ResidenceInfoDetail)

#End Region

    ''' <summary>
    ''' Must match the name that UnitNum passes to SetFieldValue and the DataMember name of
    ''' m_ResidenceInfoNum.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
        Return "ResidenceInfoNum"
    End Function

    ''' <summary>
    ''' Must match the DataField column of m_ResidenceInfoNum.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
        Return "residenceinfo_num"
    End Function

    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
    End Sub

    ''' <summary>
    ''' The getter creates an IdValue on first read, so it never returns Nothing, while changes are
    ''' reported under the name ResidenceInfoNum.
    ''' </summary>
    Public Overridable Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            If m_ResidenceInfoNum Is Nothing Then m_ResidenceInfoNum = New IdValue()
            Return m_ResidenceInfoNum
        End Get
        Set(ByVal value As IdValue)
            Me.SetFieldValue(Of IdValue)(m_ResidenceInfoNum, value, "ResidenceInfoNum", True)
        End Set
    End Property

    Public Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
        End Set
    End Property

    Public Property YearsAtPreviousAddress() As Integer
        Get
            Return m_YearsAtPreviousAddress
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_YearsAtPreviousAddress, value, "YearsAtPreviousAddress", True)
        End Set
    End Property

    Public Property YearsAtCurrentAddress() As Integer
        Get
            Return m_YearsAtCurrentAddress
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_YearsAtCurrentAddress, value, "YearsAtCurrentAddress", True)
        End Set
    End Property

    Public Property HomeDiscount() As Boolean
        Get
            Return m_HomeDiscount
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_HomeDiscount, value, "HomeDiscount", True)
        End Set
    End Property

    Public Property Owned() As Boolean
        Get
            Return m_Owned
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_Owned, value, "Owned", True)
        End Set
    End Property

    Public Property PolicyNum() As String
        Get
            Return m_PolicyNum
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_PolicyNum, value, "PolicyNum", True)
        End Set
    End Property

    Public Property ExpirationDate() As InsDateTime
        Get
            Return m_ExpirationDate
        End Get
        Set(ByVal value As InsDateTime)
            Me.SetFieldValue(Of InsDateTime)(m_ExpirationDate, value, "ExpirationDate", True)
        End Set
    End Property

    Public Property CurrentResidenceTypeId() As Integer
        Get
            Return m_CurrentResidenceTypeId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_CurrentResidenceTypeId, value, "CurrentResidenceTypeId", True)
        End Set
    End Property

    Public Property RequirePriorAddress() As Boolean
        Get
            Return m_RequirePriorAddress
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_RequirePriorAddress, value, "RequirePriorAddress", True)
        End Set
    End Property

    ''' <summary>
    ''' Example: with YearsAtCurrentAddress = 3 and nothing else set, HasResidenceInfo returns True,
    ''' so IsEmpty is False. With every field at its default and no non-empty detail, IsEmpty is
    ''' True.
    ''' </summary>
    Public Overrides ReadOnly Property IsEmpty() As Boolean
        Get
            Return Not HasResidenceInfo()
        End Get
    End Property

    Private Function HasResidenceInfo() As Boolean
        ' Every test must pass for the record to count as empty: numbers at zero or below, flags
        ' False, PolicyNum Nothing or empty (whitespace still counts as data), expiration not
        ' after 1/1/1800, and no non-empty detail. PackagePartNum and UnitNum are not tested.
        ' AndAlso runs the detail scan only when all earlier tests pass.
        If (
                YearsAtPreviousAddress <= 0 AndAlso
                YearsAtCurrentAddress <= 0 AndAlso
                CurrentResidenceTypeId <= 0 AndAlso
                HomeDiscount = False AndAlso
                Owned = False AndAlso
                RequirePriorAddress = False AndAlso
                String.IsNullOrEmpty(PolicyNum) AndAlso
                Not (ExpirationDate > #1/1/1800#) AndAlso
                Not HasResidenceInfoDetails()
            ) Then
            Return False
        End If
        Return True
    End Function

    Private Function HasResidenceInfoDetails() As Boolean
        ' Reading ResidenceInfoDetails creates an empty collection when none exists, so the loop
        ' never meets Nothing, and IsEmpty can leave an empty collection behind. The loop stops at
        ' the first detail that is not empty.
        For Each resInfoDet As ResidenceInfoDetail In ResidenceInfoDetails
            If Not resInfoDet.IsEmpty Then
                Return True
            End If
        Next
        Return False
    End Function

#Region "ResidenceInfoDetail"
    Public Property ResidenceInfoDetails() As InsCollection(Of ResidenceInfoDetail)
        Get
            If m_ResidenceInfoDetails Is Nothing Then
                m_ResidenceInfoDetails = New InsCollection(Of ResidenceInfoDetail)()
            End If
            Return m_ResidenceInfoDetails
        End Get
        Set(ByVal value As InsCollection(Of ResidenceInfoDetail))
            ' Passes False as the last SetFieldValue argument, unlike the scalar setters.
            Me.SetFieldValue(Of InsCollection(Of ResidenceInfoDetail))(m_ResidenceInfoDetails, value, "ResidenceInfoDetails", False)
        End Set
    End Property

    ''' <summary>
    ''' Built once per instance: it wraps the base children and adds ResidenceInfoDetails with
    ''' getter and setter delegates, so the registry can read or replace the collection under that
    ''' name.
    ''' </summary>
    Public Overrides ReadOnly Property Children() As Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of ResidenceInfo)(MyBase.Children)
                m_Children.Add(Of InsCollection(Of ResidenceInfoDetail))("ResidenceInfoDetails", Function(x) x.ResidenceInfoDetails, Sub(x, y) x.ResidenceInfoDetails = y)
            End If
            Return m_Children
        End Get
    End Property

#End Region


    ''' <summary>
    ''' Only PolicyNum and ExpirationDate need this handling, since the other members are numbers,
    ''' flags, an IdValue or the collection. A blank number becomes Nothing so it is omitted.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_PolicyNum) Then m_PolicyNum = Nothing
        If m_ExpirationDate.IsEmpty() Then m_ExpirationDate.SetToNothing()
    End Sub

    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_PolicyNum Is Nothing Then m_PolicyNum = String.Empty
        If m_ExpirationDate.IsNothing() Then m_ExpirationDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' Restores the String.Empty and empty-date defaults that field initializers do not supply
    ''' during DataContract deserialization.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_PolicyNum Is Nothing Then m_PolicyNum = String.Empty
        If m_ExpirationDate.IsNothing() Then m_ExpirationDate.SetToEmpty()
    End Sub

End Class
End Namespace
