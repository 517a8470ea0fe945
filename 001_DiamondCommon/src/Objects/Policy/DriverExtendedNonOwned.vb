' Maps one DriverExtendedNonOwned row, keyed by policy, image and driver number, to a
' data-contract object. It holds the driver number, a vehicle number and a full-term premium, and
' each setter stores its value through the inherited SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

<Serializable>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("connection_company", "DriverExtendedNonOwned", "", New String() {"policy_id", "policyimage_num", "driver_num"})>
Public Class DriverExtendedNonOwned
    Inherits InsPolicyDetailTableObject

    Sub New()
    End Sub

    <DataField("driver_num")> _
    <DataMember(Name:="DriverNum", EmitDefaultValue:=False)> _
    Protected m_DriverNum As IdValue
    Public Overridable Property DriverNum() As IdValue
        Get
            ' Built on first read, so the getter does not return Nothing.
            If (Object.ReferenceEquals(Me.m_DriverNum, Nothing)) Then
                Me.m_DriverNum = New IdValue
            End If
            Return Me.m_DriverNum
        End Get
        Set(ByVal Value As IdValue)
            Me.SetFieldValue(Of IdValue)(Me.m_DriverNum, Value, "DriverNum", True)
        End Set
    End Property

    ''' <summary>
    ''' vehicle_num is mapped here but is not among the DataTable key columns, so it is ordinary row
    ''' data.
    ''' </summary>
    <DataField("vehicle_num")> _
    <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> _
    Protected m_VehicleNum As IdValue
    Public Overridable Property VehicleNum() As IdValue
        Get
            If (Object.ReferenceEquals(Me.m_VehicleNum, Nothing)) Then
                Me.m_VehicleNum = New IdValue
            End If
            Return Me.m_VehicleNum
        End Get
        Set(ByVal Value As IdValue)
            Me.SetFieldValue(Of IdValue)(Me.m_VehicleNum, Value, "VehicleNum", True)
        End Set
    End Property

    ''' <summary>
    ''' A zero premium is omitted from serialized output because EmitDefaultValue is False, and it
    ''' reads back as 0.
    ''' </summary>
    <DataField("premium_fullterm")>
    <DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)>
    Protected m_PremiumFullterm As Decimal
    Public Property PremiumFullterm As Decimal
        Get
            Return Me.m_PremiumFullterm
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_PremiumFullterm, Value, "PremiumFullterm", True)
        End Set
    End Property

End Class

End Namespace
