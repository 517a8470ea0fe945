' Carries Decimal reserve figures for one treaty layer: loss, expense and LAE reserve amounts, the
' matching three percentages, and a total reserve. Like the by-feature class, it inherits
' InsObject and declares only DataMember attributes, with no DataField columns. Every setter
' routes through SetFieldValue with the property name. No value is derived from the others:
' TotalReserve and the percentages are stored exactly as given.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Reinsurance
''' <summary>
''' No constructor is declared, so the implicit parameterless one leaves the two ids and all seven
''' Decimal fields at 0.
''' </summary>
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ReinsuranceReservePercentageByType
    Inherits InsObject

#Region "  Class Data  "
    <DataMember(Name:="ReinsuranceTreatyId", EmitDefaultValue:=False)> _
    Protected m_ReinsuranceTreatyId As Integer
    <DataMember(Name:="ReinsuranceTreatyLayerNum", EmitDefaultValue:=False)> _
    Protected m_ReinsuranceTreatyLayerNum As Integer
    ''' <summary>
    ''' No Order is set on these members, so DataContractSerializer writes them in alphabetical
    ''' order. Declaration order here does not affect the wire format.
    ''' </summary>
    <DataMember(Name:="LAEReserve", EmitDefaultValue:=False)> _
    Protected m_LAEReserve As Decimal
    <DataMember(Name:="ExpenseReserve", EmitDefaultValue:=False)> _
    Protected m_ExpenseReserve As Decimal
    <DataMember(Name:="LossReserve", EmitDefaultValue:=False)> _
    Protected m_LossReserve As Decimal
    ''' <summary>
    ''' Percentages are not checked against the reserves. With a LossReserve of 600 and a
    ''' TotalReserve of 1000, LossPercentage still holds whatever was assigned rather than 60.
    ''' </summary>
    <DataMember(Name:="LossPercentage", EmitDefaultValue:=False)> _
    Protected m_LossPercentage As Decimal
    <DataMember(Name:="ExpensePercentage", EmitDefaultValue:=False)> _
    Protected m_ExpensePercentage As Decimal
    <DataMember(Name:="LAEPercentage", EmitDefaultValue:=False)> _
    Protected m_LAEPercentage As Decimal
    ''' <summary>
    ''' Like every other member here with EmitDefaultValue off, a TotalReserve of 0 is omitted when
    ''' serialized and reads back as 0.
    ''' </summary>
    <DataMember(Name:="TotalReserve", EmitDefaultValue:=False)> _
    Protected m_TotalReserve As Decimal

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

    Public Property LAEReserve() As Decimal
        Get
            Return m_LAEReserve
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_LAEReserve, Value, "LAEReserve", True)
        End Set
    End Property

    Public Property ExpenseReserve() As Decimal
        Get
            Return m_ExpenseReserve
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_ExpenseReserve, Value, "ExpenseReserve", True)
        End Set
    End Property

    Public Property LossReserve() As Decimal
        Get
            Return m_LossReserve
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_LossReserve, Value, "LossReserve", True)
        End Set
    End Property


    Public Property LossPercentage() As Decimal
        Get
            Return m_LossPercentage
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_LossPercentage, Value, "LossPercentage", True)
        End Set
    End Property

    Public Property ExpensePercentage() As Decimal
        Get
            Return m_ExpensePercentage
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_ExpensePercentage, Value, "ExpensePercentage", True)
        End Set
    End Property

    Public Property LAEPercentage() As Decimal
        Get
            Return m_LAEPercentage
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_LAEPercentage, Value, "LAEPercentage", True)
        End Set
    End Property

    Public Property TotalReserve() As Decimal
        Get
            Return m_TotalReserve
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_TotalReserve, Value, "TotalReserve", True)
        End Set
    End Property
#End Region


#Region " Working Storage: OnSerializing, OnSerialized, OnDeserialized "
    ''' <summary>
    ''' These serializer callbacks have empty bodies, so fields are written and restored as they
    ''' stand.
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
