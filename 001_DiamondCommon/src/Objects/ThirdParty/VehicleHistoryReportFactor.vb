' Holds one factor line of a vehicle history report on a policy: the vehicle, report and factor
' numbers as IdValues, whether the factor counts as positive, and its text. It is a policy detail
' table object; the DataTable attribute passes an empty string and five column names. A
' two-argument constructor fills the flag and text through the property setters. Serialization
' callbacks keep a blank factor text out of the output and restore it to String.Empty afterwards.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataLoader("Connection_Company", "VehicleHistoryReportFactor")> _
<DataTable("Connection_Company", "VehicleHistoryReportFactor", "", "policy_id", "policyimage_num", "unit_num", "vehiclehistoryreport_num", "vehiclehistoryreportfactor_num")> _
<DataFieldMissing("detailstatuscode_id", "added_date")> _
Public Class VehicleHistoryReportFactor
    Inherits InsPolicyDetailTableObject

    ''' <summary>
    ''' The three IdValue fields stay Nothing until their getters or setters fill them in.
    ''' </summary>
    <DataField("vehicle_num")> _
    <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> _
    Protected m_VehicleNum As IdValue

    <DataField("vehiclehistoryreport_num")> _
    <DataMember(Name:="VehicleHistoryReportNum", EmitDefaultValue:=False)> _
    Protected m_VehicleHistoryReportNum As IdValue

    <DataField("vehiclehistoryreportfactor_num")> _
    <DataMember(Name:="VehicleHistoryReportFactorNum", EmitDefaultValue:=False)> _
    Protected m_VehicleHistoryReportFactorNum As IdValue

    ''' <summary>
    ''' False is the Boolean default, so with EmitDefaultValue:=False a negative factor is not
    ''' written and reads back as False.
    ''' </summary>
    <DataField("is_positive")> _
    <DataMember(Name:="IsPositive", EmitDefaultValue:=False)> _
    Protected m_IsPositive As Boolean

    <DataField("factor")> _
    <DataMember(Name:="Factor", EmitDefaultValue:=False)> _
    Protected m_Factor As String = String.Empty

#Region " Public Properties "

    Public Property VehicleNum() As IdValue
        Get
            ' Creates the IdValue on first read and keeps it, so callers can change it in place
            ' without checking for Nothing.
            If m_VehicleNum Is Nothing Then
                m_VehicleNum = New IdValue()
            End If
            Return m_VehicleNum
        End Get
        Set(value As IdValue)
            SetFieldValue(m_VehicleNum, value, "VehicleNum", True)
        End Set
    End Property

    Public Property VehicleHistoryReportNum() As IdValue
        Get
            If m_VehicleHistoryReportNum Is Nothing Then
                m_VehicleHistoryReportNum = New IdValue()
            End If
            Return m_VehicleHistoryReportNum
        End Get
        Set(value As IdValue)
            SetFieldValue(m_VehicleHistoryReportNum, value, "VehicleHistoryReportNum", True)
        End Set
    End Property

    Public Property VehicleHistoryReportFactorNum() As IdValue
        Get
            If m_VehicleHistoryReportFactorNum Is Nothing Then
                m_VehicleHistoryReportFactorNum = New IdValue()
            End If
            Return m_VehicleHistoryReportFactorNum
        End Get
        Set(value As IdValue)
            SetFieldValue(m_VehicleHistoryReportFactorNum, value, "VehicleHistoryReportFactorNum", True)
        End Set
    End Property
    Public Property IsPositive() As Boolean
        Get
            Return m_IsPositive
        End Get
        Set(value As Boolean)
            SetFieldValue(m_IsPositive, value, "IsPositive", True)
        End Set
    End Property

    Public Property Factor() As String
        Get
            Return m_Factor
        End Get
        Set(value As String)
            SetFieldValue(m_Factor, value, "Factor", True)
        End Set
    End Property

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Goes through the property setters, so both values pass through SetFieldValue just as later
    ''' assignments do.
    ''' </summary>
    Public Sub New(positive As Boolean, factor As String)
        IsPositive = positive
        ' Me is required: in VB the parameter factor hides the Factor property by name, so a bare
        ' Factor here would mean the parameter.
        Me.Factor = factor
    End Sub

    ''' <summary>
    ''' Declaring the two-argument constructor removes the implicit one, so this keeps a no-argument
    ''' constructor available.
    ''' </summary>
    Public Sub New()
    End Sub

#End Region

#Region " Serialization Methods "

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
        ' Only Nothing is left out by EmitDefaultValue:=False, so a blank factor is switched to
        ' Nothing to keep it off the wire; a factor of two spaces is not written.
        If String.IsNullOrWhiteSpace(m_Factor) Then
            m_Factor = Nothing
        End If
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
        ' Restores String.Empty on the live object after writing, so a whitespace-only factor
        ' reads as String.Empty from then on.
        If m_Factor Is Nothing Then
            m_Factor = String.Empty
        End If
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
        ' A factor left out of the payload arrives as Nothing and is set to String.Empty here.
        If m_Factor Is Nothing Then
            m_Factor = String.Empty
        End If
    End Sub

#End Region

End Class
End Namespace
