' Maps one row of the LocationPersonalLiabilityNameLink table in Connection_Company, tying a
' location's personal liability entry to a name record, and carries that Name as a child object.
' Each column lives in a protected field tagged with DataField for the database and DataMember for
' serialization. Each property sends writes through SetFieldValue along with the serialized member
' name. The IdValue and Name getters create their value on first read, so callers never get
' Nothing. The parent-unit methods return the property and column names of the liability number,
' which must match the attributes on m_LocationPersonalLiabilityNum.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace Objects.Policy
    ''' <summary>
    ''' Rows are keyed by policy_id, policyimage_num, location_num,
    ''' locationpersonalliability_num and name_id, so one location's liability entry can hold several name
    ''' links.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "LocationPersonalLiabilityNameLink")> _
    <DataTable("Connection_Company", "LocationPersonalLiabilityNameLink", "", New String() {"policy_id", "policyimage_num", "location_num", "locationpersonalliability_num", "name_id"})> _
    Public Class PersonalLiabilityName
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum
        Implements IPDetObjWithUnitNum

        ''' <summary>
        ''' Returns the DataMember name of the liability number field, not UnitNum, which is the
        ''' property that actually exposes that field.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "LocationPersonalLiabilityNum"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            ' Keep this string equal to the DataField attribute on m_LocationPersonalLiabilityNum.
            Return "locationpersonalliability_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
            Throw New NotImplementedException()
        End Sub

        <DataField("locationpersonalliability_num")> _
        <DataMember(Name:="LocationPersonalLiabilityNum", EmitDefaultValue:=False)> _
        Protected m_LocationPersonalLiabilityNum As IdValue
        ''' <summary>
        ''' Exposes the liability number under the interface name UnitNum; reading it on a fresh
        ''' object creates and stores an empty IdValue.
        ''' </summary>
        Public Overridable Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_LocationPersonalLiabilityNum Is Nothing Then
                    m_LocationPersonalLiabilityNum = New IdValue()
                End If
                Return m_LocationPersonalLiabilityNum
            End Get
            Set(ByVal value As IdValue)
                ' The member name passed here is LocationPersonalLiabilityNum, matching the
                ' DataMember name rather than the property name.
                SetFieldValue(m_LocationPersonalLiabilityNum, value, "LocationPersonalLiabilityNum", True)
            End Set
        End Property

        <DataField("location_num")> _
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
        Protected m_LocationNum As IdValue
        Public Overridable Property LocationNum() As IdValue
            Get
                If m_LocationNum Is Nothing Then
                    m_LocationNum = New IdValue()
                End If
                Return m_LocationNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' This field is a plain Integer with no lazy creation, so an unset value reads as 0.
        ''' Because EmitDefaultValue is False, a 0 is left out of serialized output.
        ''' </summary>
        <DataField("packagepart_num")> _
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer
        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        <DataField("name_id")> _
        <DataMember(Name:="NameId", EmitDefaultValue:=False)> _
        Protected m_NameId As IdValue
        Public Property NameId() As IdValue
            Get
                If m_NameId Is Nothing Then
                    m_NameId = New IdValue()
                End If
                Return m_NameId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_NameId, value, "NameId", True)
            End Set
        End Property

        ''' <summary>
        ''' Name has a DataMember but no DataField, so it travels with the serialized object but is
        ''' not a column of this table; NameId holds the link itself.
        ''' </summary>
        <DataMember(Name:="Name", EmitDefaultValue:=False)> _
        Protected m_Name As Name
        Public Property Name() As Name
            Get
                ' Unlike the IdValue getters, this getter calls ResetIsChanged on the Name it
                ' creates before returning it.
                If m_Name Is Nothing Then
                    m_Name = New Name()
                    m_Name.ResetIsChanged()
                End If
                Return m_Name
            End Get
            Set(ByVal value As Name)
                SetFieldValue(m_Name, value, "Name", True)
            End Set
        End Property

        ''' <summary>
        ''' Marked NonSerialized, so after deserialization this field is Nothing and the Children
        ''' getter rebuilds the registry on next access.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of PersonalLiabilityName)
        Public Overrides ReadOnly Property Children As Children
            Get
                If (Me.m_Children Is Nothing) Then
                    ' Wraps the base class's Children and adds Name under the key "Name"; its
                    ' setter lambda assigns through the Name property and so through
                    ' SetFieldValue.
                    Me.m_Children = New Children(Of PersonalLiabilityName)(MyBase.Children)
                    Me.m_Children.Add(Of Name)("Name", Function(x) x.Name, Sub(x, y) x.Name = y)
                End If
                Return Me.m_Children
            End Get
        End Property

    End Class
End Namespace
