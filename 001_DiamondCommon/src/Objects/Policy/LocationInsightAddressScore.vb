Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' An address score returned for a vehicle by the location insight report, one per coverage;
    ''' linked to the vehicle through VehicleLocationInsightAddressScoreLink.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(),
        DataTable("Connection_Company", "LocationInsightAddressScore", "", {"policy_id", "policyimage_num", "locationinsightaddressscore_num"})>
    Public Class LocationInsightAddressScore
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackagePartNum, Interfaces.IPDetObjWithUnitNum

#Region " Fields "
        ''' <summary>
        ''' Holds the number behind UnitNum; with the policy id and image number it makes up the key
        ''' named in the DataTable attribute. It stays Nothing until the UnitNum getter first reads
        ''' it.
        ''' </summary>
        <DataField("locationinsightaddressscore_num"), DataMember(Name:="LocationInsightAddressScoreNum", EmitDefaultValue:=False)>
        Protected m_LocationInsightAddressScoreNum As IdValue

        ''' <summary>
        ''' Like the other Integer fields, a zero value is left out of serialized data because
        ''' EmitDefaultValue is False, and it reads back as 0.
        ''' </summary>
        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        <DataField("locationinsightcoverage_id"), DataMember(Name:="LocationInsightCoverageId", EmitDefaultValue:=False)>
        Protected m_LocationInsightCoverageId As Integer

        <DataField("score"), DataMember(Name:="Score", EmitDefaultValue:=False)>
        Protected m_Score As Integer

        <DataField("addresstype_id"), DataMember(Name:="AddressTypeId", EmitDefaultValue:=False)>
        Protected m_AddressTypeId As Integer

#End Region

        ''' <summary>
        ''' Names this object's own number property rather than a separate parent's. The unit number
        ''' looked up through this interface is therefore LocationInsightAddressScoreNum itself.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "LocationInsightAddressScoreNum"
        End Function

        ''' <summary>
        ''' Column form of the same name, matching the DataField attribute on
        ''' m_LocationInsightAddressScoreNum.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "locationinsightaddressscore_num"
        End Function

        ''' <summary>
        ''' Takes no action: nothing from parentDatas is copied into this object's fields.
        ''' </summary>
        Public Sub SetParentNums(ByVal parentDatas As ParentData()) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' Exposes m_LocationInsightAddressScoreNum under the interface's UnitNum name; this class
        ''' has no separate unit field.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IPDetObjWithUnitNum.UnitNum
            Get
                ' Creates an empty IdValue on first read, so the getter never returns Nothing and
                ' callers can use the result directly. A read therefore also fills the field.
                If m_LocationInsightAddressScoreNum Is Nothing Then m_LocationInsightAddressScoreNum = New IdValue()
                Return m_LocationInsightAddressScoreNum
            End Get
            Set(ByVal value As IdValue)
                ' Writes go through SetFieldValue with the DataMember name of the field, as every
                ' setter in this class does.
                SetFieldValue(m_LocationInsightAddressScoreNum, value, "LocationInsightAddressScoreNum")
            End Set
        End Property

#Region " Properties "
        Public Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

        Public Property LocationInsightCoverageId() As Integer
            Get
                Return m_LocationInsightCoverageId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LocationInsightCoverageId, value, "LocationInsightCoverageId")
            End Set
        End Property

        Public Property Score() As Integer
            Get
                Return m_Score
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Score, value, "Score")
            End Set
        End Property

        Public Property AddressTypeId() As Integer
            Get
                Return m_AddressTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AddressTypeId, value, "AddressTypeId")
            End Set
        End Property

#End Region
    End Class

End Namespace
