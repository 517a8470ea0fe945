' Maps one BlanketRating table row, keyed by policy, image and blanket rating number, onto a data
' contract object holding a package part number, an option type id and two flags. Every setter
' passes the field, the value and its DataMember name to the inherited SetFieldValue, and the unit
' number getter creates an IdValue on first read. The two ParentUnitNum functions return the names
' used on the key field, and ToString summarises the option and flags.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Namespace Objects.Policy
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "BlanketRating", "", New String() {"policy_id", "policyimage_num", "blanketrating_num"})>
Partial Public Class BlanketRating
    Inherits InsPolicyDetailTableObject
    Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum
#Region " Properties "

    <DataField("blanketrating_num")>
    <DataMember(Name:="BlanketRatingNum", EmitDefaultValue:=False)>
    Protected m_BlanketRatingNum As IdValue
    ''' <summary>
    ''' Never returns Nothing, because an empty IdValue is created on first read and kept in the
    ''' field.
    ''' </summary>
    Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            If m_BlanketRatingNum Is Nothing Then m_BlanketRatingNum = New IdValue

            Return m_BlanketRatingNum
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(Of IdValue)(m_BlanketRatingNum, value, "BlanketRatingNum", True)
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

    <DataField("blanketratingoptiontype_id")>
    <DataMember(Name:="BlanketRatingOptionTypeId", EmitDefaultValue:=False)>
    Protected m_BlanketRatingOptionTypeId As Integer
    Public Property BlanketRatingOptionTypeId As Integer
        Get
            Return m_BlanketRatingOptionTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_BlanketRatingOptionTypeId, value, "BlanketRatingOptionTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' With EmitDefaultValue:=False, a False flag is left out of serialized output and reads back
    ''' as False; the same holds for RecalculateBlanketAverageRate.
    ''' </summary>
    <DataField("all_locations_included")>
    <DataMember(Name:="AllLocationsIncluded", EmitDefaultValue:=False)>
    Protected m_AllLocationsIncluded As Boolean
    Public Property AllLocationsIncluded As Boolean
        Get
            Return m_AllLocationsIncluded
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(Of Boolean)(m_AllLocationsIncluded, value, "AllLocationsIncluded", True)
        End Set
    End Property

    <DataField("recalculate_blanket_average_rate")>
    <DataMember(Name:="RecalculateBlanketAverageRate", EmitDefaultValue:=False)>
    Protected m_RecalculateBlanketAverageRate As Boolean
    Public Property RecalculateBlanketAverageRate As Boolean
        Get
            Return m_RecalculateBlanketAverageRate
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(Of Boolean)(m_RecalculateBlanketAverageRate, value, "RecalculateBlanketAverageRate", True)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Repeats the DataMember name on m_BlanketRatingNum, as ParentUnitNumFieldName repeats its
    ''' DataField column, so both strings must change with those attributes.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
        Return "BlanketRatingNum"
    End Function

    Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
        Return "blanketrating_num"
    End Function

    ''' <summary>
    ''' Does nothing with parentDatas.
    ''' </summary>
    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
    End Sub

    Public Overrides Function ToString() As String
        ' For option 3 with only all locations set, this gives "BlanketRatingOptionTypeId(3),
        ' AllLocationsIncluded(True), RecalculateBlanketAverageRate(False)".
        Return String.Format("BlanketRatingOptionTypeId({0}), AllLocationsIncluded({1}), RecalculateBlanketAverageRate({2})", BlanketRatingOptionTypeId, AllLocationsIncluded, RecalculateBlanketAverageRate)
    End Function

End Class
End Namespace
