' Holds the geographic tax lookup result for one address of a policy: the address number, its
' source id, the transmission id it came from, a confidence figure and a collection of detail
' rows. Its DataTable attribute passes an empty string and four column names, and the class has no
' IdValue field of its own. The constructor creates the detail collection, and the Children
' override registers it with a getter and a setter so it can be reached through Children.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.PitneyBowes
<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataLoader("Connection_Company", "GeoTaxInfo")> _
<DataTable("Connection_Company", "GeoTaxInfo", "", "policy_id", "policyimage_num", "address_num", "nameaddresssource_id")> _
<DataFieldMissing("added_date")> _
Partial Public Class GeoTaxInfo
    Inherits InsPolicyObject

    <DataField("address_num")> _
    <DataMember(Name:="AddressNum", EmitDefaultValue:=False)> _
    Protected m_AddressNum As Integer


    <DataField("nameaddresssource_id")> _
    <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
    Private m_NameAddressSourceId As Integer

    <DataField("geotaxtransmission_id")> _
    <DataMember(Name:="GeoTaxTransmissionId", EmitDefaultValue:=False)> _
    Protected m_GeoTaxTransmissionId As Integer

    ''' <summary>
    ''' A Decimal default of 0 is left out by EmitDefaultValue:=False, so in the payload a
    ''' confidence of zero looks the same as no value.
    ''' </summary>
    <DataField("confidence_factor")> _
    <DataMember(Name:="ConfidenceFactor", EmitDefaultValue:=False)> _
    Protected m_ConfidenceFactor As Decimal

    ''' <summary>
    ''' Not serialized, so after a read it is Nothing and the Children getter builds it again.
    ''' </summary>
    <NonSerialized()> Private m_Children As Children(Of GeoTaxInfo)

#Region " Public Properties "


    Public Property AddressNum() As Integer
        Get
            Return m_AddressNum
        End Get
        Set(value As Integer)
            SetFieldValue(m_AddressNum, value, "AddressNum", True)
        End Set
    End Property

    Public Property NameAddressSourceId() As Integer
        Get
            Return m_NameAddressSourceId
        End Get
        Set(value As Integer)
            SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
        End Set
    End Property

    Public Property GeoTaxTransmissionId() As Integer
        Get
            Return m_GeoTaxTransmissionId
        End Get
        Set(value As Integer)
            SetFieldValue(m_GeoTaxTransmissionId, value, "GeoTaxTransmissionId", True)
        End Set
    End Property

    Public Property ConfidenceFactor() As Decimal
        Get
            Return m_ConfidenceFactor
        End Get
        Set(value As Decimal)
            SetFieldValue(m_ConfidenceFactor, value, "ConfidenceFactor", True)
        End Set
    End Property

    ''' <summary>
    ''' Serialized through its DataMember but has no DataField, so it is not tied to a column of
    ''' this object's table.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="GeoTaxInfoDetails", EmitDefaultValue:=False)>
    Protected m_GeoTaxInfoDetails As InsCollection(Of GeoTaxInfoDetail)
    Public Property GeoTaxInfoDetails() As InsCollection(Of GeoTaxInfoDetail)
        Get
            ' Unlike the lazy getters on other objects, this returns the field as it stands; it is
            ' non-Nothing only because the constructor creates it or a caller assigns one.
            Return m_GeoTaxInfoDetails
        End Get
        Set(value As InsCollection(Of GeoTaxInfoDetail))
            SetFieldValue(m_GeoTaxInfoDetails, value, "GeoTaxInfoDetails", True)
        End Set
    End Property

    Public Overrides ReadOnly Property Children As Children
        Get
            If m_Children Is Nothing Then
                ' Built once per instance on top of the base class's Children, then given the
                ' "GeoTaxInfoDetails" registration with lambdas that read and replace the
                ' collection.
                m_Children = New Children(Of GeoTaxInfo)(MyBase.Children)
                m_Children.Add(Of InsCollection(Of GeoTaxInfoDetail))("GeoTaxInfoDetails", Function(x As GeoTaxInfo) x.GeoTaxInfoDetails, Sub(x As GeoTaxInfo, y As InsCollection(Of GeoTaxInfoDetail)) x.GeoTaxInfoDetails = y)
            End If

            Return m_Children
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
        ' The only place the detail collection is created, since the getter does not create one.
        m_GeoTaxInfoDetails = New InsCollection(Of GeoTaxInfoDetail)()
    End Sub

#End Region

End Class
End Namespace
