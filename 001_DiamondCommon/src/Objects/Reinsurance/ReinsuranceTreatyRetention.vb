' Carries a retention amount for one reinsurance treaty layer, identified by treaty id and layer
' number. It inherits InsObject and has DataMember attributes but no DataField columns. Its
' setters pass the field, the value and the property name to the inherited SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Reinsurance
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ReinsuranceTreatyRetention
    Inherits InsObject

#Region "  Class Data  "
    ''' <summary>
    ''' A treaty id or layer number of 0 is omitted from the serialized form and reads back as 0.
    ''' </summary>
    <DataMember(Name:="ReinsuranceTreatyId", EmitDefaultValue:=False)> _
    Protected m_ReinsuranceTreatyId As Integer
    <DataMember(Name:="ReinsuranceTreatyLayerNum", EmitDefaultValue:=False)> _
    Protected m_ReinsuranceTreatyLayerNum As Integer
    ''' <summary>
    ''' With EmitDefaultValue off, a RetentionAmount of 0 is not serialized. It reads back as 0, the
    ''' Decimal default, since no constructor sets another value.
    ''' </summary>
    <DataMember(Name:="RetentionAmount", EmitDefaultValue:=False)> _
    Protected m_RetentionAmount As Decimal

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

    Public Property RetentionAmount() As Decimal
        Get
            Return m_RetentionAmount
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_RetentionAmount, Value, "RetentionAmount", True)
        End Set
    End Property

#End Region


#Region " Working Storage: OnSerializing, OnSerialized, OnDeserialized "
    ''' <summary>
    ''' These serialization callbacks are empty, so nothing is adjusted around writing or reading.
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
