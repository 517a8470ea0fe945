' Carries four Integer identifiers for a treaty layer, claim feature and claimant, and four
' Decimal values: loss, expense and LAE percentages plus a total. It inherits InsObject rather
' than InsTableObject, and its fields carry DataMember attributes only, with no DataField column
' names. It is therefore shaped for serialization rather than declared against a table. Setters
' still route through the inherited SetFieldValue with the property name. No code here computes
' FeatureTotal from the three percentages, so whatever fills the object must set it.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Reinsurance
''' <summary>
''' No constructor is declared, so VB supplies a parameterless one and every field starts at 0.
''' </summary>
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ReinsuranceReservePercentageByFeature
    Inherits InsObject

#Region "  Class Data  "
    ''' <summary>
    ''' With EmitDefaultValue off, a treaty id, layer, feature or claimant number of 0 is left out
    ''' of the serialized form, and it still reads back as 0.
    ''' </summary>
    <DataMember(Name:="ReinsuranceTreatyId", EmitDefaultValue:=False)> _
    Protected m_ReinsuranceTreatyId As Integer
    <DataMember(Name:="ReinsuranceTreatyLayerNum", EmitDefaultValue:=False)> _
    Protected m_ReinsuranceTreatyLayerNum As Integer
    <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
    Protected m_ClaimFeatureNum As Integer
    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
    Protected m_ClaimantNum As Integer
    ''' <summary>
    ''' The three percentages and FeatureTotal are independent fields. For example, setting loss 40,
    ''' expense 10 and LAE 5 leaves FeatureTotal at whatever was last assigned, not 55.
    ''' </summary>
    <DataMember(Name:="FeatureLossPercentage", EmitDefaultValue:=False)> _
    Protected m_FeatureLossPercentage As Decimal
    <DataMember(Name:="FeatureExpensePercentage", EmitDefaultValue:=False)> _
    Protected m_FeatureExpensePercentage As Decimal
    <DataMember(Name:="FeatureLAEPercentage", EmitDefaultValue:=False)> _
    Protected m_FeatureLAEPercentage As Decimal
    <DataMember(Name:="FeatureTotal", EmitDefaultValue:=False)> _
    Protected m_FeatureTotal As Decimal

#End Region

#Region "  Class Properties  "
    Public Property ReinsuranceTreatyId() As Integer
        Get
            Return m_ReinsuranceTreatyId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ReinsuranceTreatyId, Value, "ReinsuranceTreatyId", True)
        End Set
    End Property

    Public Property ReinsuranceTreatyLayerNum() As Integer
        Get
            Return m_ReinsuranceTreatyLayerNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ReinsuranceTreatyLayerNum, Value, "ReinsuranceTreatyLayerNum", True)
        End Set
    End Property

    Public Property ClaimFeatureNum() As Integer
        Get
            Return m_ClaimFeatureNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ClaimFeatureNum, Value, "ClaimFeatureNum", True)
        End Set
    End Property

    Public Property ClaimantNum() As Integer
        Get
            Return m_ClaimantNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ClaimantNum, Value, "ClaimantNum", True)
        End Set
    End Property

    Public Property FeatureLossPercentage() As Decimal
        Get
            Return m_FeatureLossPercentage
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_FeatureLossPercentage, Value, "FeatureLossPercentage", True)
        End Set
    End Property

    Public Property FeatureExpensePercentage() As Decimal
        Get
            Return m_FeatureExpensePercentage
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_FeatureExpensePercentage, Value, "FeatureExpensePercentage", True)
        End Set
    End Property

    Public Property FeatureLAEPercentage() As Decimal
        Get
            Return m_FeatureLAEPercentage
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_FeatureLAEPercentage, Value, "FeatureLAEPercentage", True)
        End Set
    End Property

    Public Property FeatureTotal() As Decimal
        Get
            Return m_FeatureTotal
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_FeatureTotal, Value, "FeatureTotal", True)
        End Set
    End Property
#End Region


#Region " Working Storage: OnSerializing, OnSerialized, OnDeserialized "
    ''' <summary>
    ''' These serializer callbacks are empty, so nothing is recalculated or normalized before
    ''' writing or after reading.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

    End Sub
    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

    End Sub
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

    End Sub
#End Region

End Class
End Namespace
