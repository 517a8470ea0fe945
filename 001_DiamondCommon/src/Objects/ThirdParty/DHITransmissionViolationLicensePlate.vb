' Holds one license plate entry, a state code and the plate text, tied to a violation within a
' transmission, mapped to a table through DataField attributes and exchanged as a data contract.
' Writes go through the inherited SetFieldValue with the property name, while reads return the
' field, and the transmission id is created on demand. The serialization callbacks drop blank
' strings to Nothing before writing, then set Nothing back to String.Empty after writing and after
' reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    ''' <summary>
    ''' The row key combines the transmission id, the violation number and this plate number, so
    ''' each plate on one violation needs its own plate number.
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "DHITransmissionViolationLicensePlate")>
    <DataTable("Connection_Company",
    "DHITransmissionViolationLicensePlate",
    "",
    New String() {"dhitransmission_id", "dhitransmissionviolation_num", "dhitransmissionviolationlicenseplate_num"})>
    <Serializable()> _
    Public Class DHITransmissionViolationLicensePlate
        Inherits InsObject

#Region " Class Member Declarations "
        <DataField("dhitransmission_id"), DataMember(Name:="DHITransmissionId", EmitDefaultValue:=False)> _
        Protected m_DHITransmissionId As IdValue
        <DataField("dhitransmissionviolation_num"), DataMember(Name:="DHITransmissionViolationNum", EmitDefaultValue:=False)> _
        Protected m_DHITransmissionViolationNum As Integer
        <DataField("dhitransmissionviolationlicenseplate_num"), DataMember(Name:="DHITransmissionViolationLicensePlateNum", EmitDefaultValue:=False)> _
        Protected m_DHITransmissionViolationLicensePlateNum As Integer
        <DataField("state_code"), DataMember(Name:="StateCode", EmitDefaultValue:=False)> _
        Protected m_StateCode As String = String.Empty
        <DataField("license_plate"), DataMember(Name:="LicensePlate", EmitDefaultValue:=False)> _
        Protected m_LicensePlate As String = String.Empty
        ''' <summary>
        ''' The 1 January 1800 start value differs from the DateTime default, so it is written out
        ''' even with EmitDefaultValue set to False.
        ''' </summary>
        <DataField("pcadded_date"), DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> _
        Protected m_PCAddedDate As DateTime = #1/1/1800#
#End Region

#Region " Class Property Declarations "

        Public Property DHITransmissionId As IdValue
            Get
                ' Lazily creates an empty IdValue, so the getter never returns Nothing, even on an
                ' object built by deserialization where the member was omitted.
                If m_DHITransmissionId Is Nothing Then m_DHITransmissionId = New IdValue
                Return m_DHITransmissionId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_DHITransmissionId, value, "DHITransmissionId", True)
            End Set
        End Property

        Public Property DHITransmissionViolationNum As Integer
            Get
                Return m_DHITransmissionViolationNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DHITransmissionViolationNum, value, "DHITransmissionViolationNum", True)
            End Set
        End Property

        Public Property DHITransmissionViolationLicensePlateNum As Integer
            Get
                Return m_DHITransmissionViolationLicensePlateNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DHITransmissionViolationLicensePlateNum, value, "DHITransmissionViolationLicensePlateNum", True)
            End Set
        End Property

        Public Property StateCode As String
            Get
                Return m_StateCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_StateCode, value, "StateCode", True)
            End Set
        End Property

        Public Property LicensePlate As String
            Get
                Return m_LicensePlate
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_LicensePlate, value, "LicensePlate", True)
            End Set
        End Property
        Public Property PCAddedDate As DateTime
            Get
                Return m_PCAddedDate
            End Get
            Set(value As DateTime)
                SetFieldValue(Of DateTime)(m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property
#End Region

#Region " Event Declarations "
        ''' <summary>
        ''' Only StateCode and LicensePlate are blanked: empty or whitespace-only text becomes
        ''' Nothing, so the member is omitted under EmitDefaultValue set to False.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_StateCode) Then m_StateCode = Nothing
            If String.IsNullOrWhiteSpace(m_LicensePlate) Then m_LicensePlate = Nothing
        End Sub

        ''' <summary>
        ''' Restores String.Empty once writing is done, so a plate of " " ends up on this object as
        ''' String.Empty, not its original space.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_StateCode Is Nothing Then m_StateCode = String.Empty
            If m_LicensePlate Is Nothing Then m_LicensePlate = String.Empty
        End Sub

        ''' <summary>
        ''' The serializer skips field initializers, so an omitted StateCode or LicensePlate arrives
        ''' as Nothing; this puts String.Empty back.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_StateCode Is Nothing Then m_StateCode = String.Empty
            If m_LicensePlate Is Nothing Then m_LicensePlate = String.Empty
        End Sub

#End Region

    End Class
End Namespace
