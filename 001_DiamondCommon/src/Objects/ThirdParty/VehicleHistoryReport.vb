Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    ''' <summary>
    ''' The vehicle history report ordered for one vehicle (Policy.Vehicle.VehicleHistoryReport). Its
    ''' events are the VehicleHistoryEvent rows with the same vehiclehistoryreport_num.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(VehicleHistoryEvent))>
    <DataFieldMissing(New String() {"detailstatuscode_id", "added_date"})>
    <DataTable("Connection_Company", "VehicleHistoryReport", "", New String() {"policy_id", "policyimage_num", "unit_num", "vehiclehistoryreport_num"})>
    Public Class VehicleHistoryReport
        Inherits InsPolicyDetailTableObject

        ''' <summary>
        ''' Maps to the vehicle_num column; because EmitDefaultValue is False, a Nothing value is
        ''' left out of the serialized form.
        ''' </summary>
        <DataField("vehicle_num")>
        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)>
        Protected m_VehicleNum As IdValue

        <DataField("vehiclehistoryreport_num")>
        <DataMember(Name:="VehicleHistoryReportNum", EmitDefaultValue:=False)>
        Protected m_VehicleHistoryReportNum As IdValue

        <DataField("vin")>
        <DataMember(Name:="Vin", EmitDefaultValue:=False)>
        Protected m_Vin As String = String.Empty

        ''' <summary>
        ''' Events has no DataField, so it is not a column of this row; it is reached as a child
        ''' collection through Children.
        ''' </summary>
        <DataMember(Name:="Events", EmitDefaultValue:=False)>
        Protected m_Events As InsCollection(Of VehicleHistoryEvent)

        ''' <summary>
        ''' Not serialized, so after deserialization it is Nothing again and the Children getter
        ''' rebuilds it on first use.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of VehicleHistoryReport)

        Public Property VehicleNum As IdValue
            Get
                ' Created on first read, so callers never get Nothing here even when the value was
                ' never set or was omitted on the wire.
                If m_VehicleNum Is Nothing Then m_VehicleNum = New IdValue()
                Return m_VehicleNum
            End Get
            Set(value As IdValue)
                ' Writes go through the base class's SetFieldValue with the property name instead
                ' of assigning the field directly; the scalar fields pass True, while Events
                ' passes False.
                SetFieldValue(m_VehicleNum, value, "VehicleNum", True)
            End Set
        End Property

        Public Property VehicleHistoryReportNum As IdValue
            Get
                If m_VehicleHistoryReportNum Is Nothing Then m_VehicleHistoryReportNum = New IdValue()
                Return m_VehicleHistoryReportNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_VehicleHistoryReportNum, value, "VehicleHistoryReportNum", True)
            End Set
        End Property

        Public Property Vin As String
            Get
                Return m_Vin
            End Get
            Set(value As String)
                SetFieldValue(m_Vin, value, "Vin", True)
            End Set
        End Property

        Public Property Events As InsCollection(Of VehicleHistoryEvent)
            Get
                ' Lazily creates an empty collection, so code can add events without a null check.
                If m_Events Is Nothing Then m_Events = New InsCollection(Of VehicleHistoryEvent)()
                Return m_Events
            End Get
            Set(value As InsCollection(Of VehicleHistoryEvent))
                SetFieldValue(m_Events, value, "Events", False)
            End Set
        End Property

        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built once per instance: it wraps the base class's children and adds Events with
                ' a getter and a setter, so code working generically on children can read or
                ' replace the collection.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of VehicleHistoryReport)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of VehicleHistoryEvent))("Events", Function(x) x.Events, Sub(x, y) x.Events = y)
                End If
                Return m_Children
            End Get
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank or whitespace VIN becomes Nothing, so with EmitDefaultValue False it is left
            ' out; for example, "  " is not written at all.
            If String.IsNullOrWhiteSpace(m_Vin) Then m_Vin = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Puts back String.Empty after writing. A whitespace-only VIN such as "  " therefore
            ' ends up as "" rather than its old value.
            If m_Vin Is Nothing Then m_Vin = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A VIN missing from the incoming data comes back as Nothing; this restores the
            ' empty-string default that the field initializer gives.
            If m_Vin Is Nothing Then m_Vin = String.Empty
        End Sub
    End Class
End Namespace
