' Represents one dated mileage reading tied to a transmission, mapped by its attributes to a table
' whose key columns are the transmission id and a number column. The constructor seeds PCAddedDate
' with a fixed tick count, so new instances all start with the same value. Around serialization
' the reading date moves between two states. An empty date is switched to its nothing state just
' before writing, and it is switched back to empty right after writing and after reading. In
' memory the date rests in its empty state, while the written form carries the nothing state.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), _
    DataLoader("Connection_Company", "CarfaxGovernmentOdometerReadings"), _
    DataTable("Connection_Company", "CarfaxGovernmentOdometerReadings", "", "carfaxtransmission_id", "carfaxgovernmentodometerreadings_num")> _
    Public Class CarfaxGovernmentOdometerReading : Inherits InsObject

        ''' <summary>
        ''' Writes the field directly rather than through the property, so this starting value does
        ''' not pass through SetFieldValue. Deserialization does not run this constructor, so a
        ''' deserialized instance keeps whatever PCAddedDate it received.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'Use this code to keep the same date (same date may not be a good business decision.)
            m_PCAddedDate = New DateTime(567709344000000000)
        End Sub

#Region " Properties "

        <DataField("carfaxtransmission_id")> _
            <DataMember(Name:="CarfaxTransmissionId", EmitDefaultValue:=False)> _
            Protected m_CarfaxTransmissionId As IdValue
        ''' <summary>
        ''' The getter creates an IdValue on first read when the field is Nothing, so callers never
        ''' receive Nothing. That lazy assignment skips SetFieldValue.
        ''' </summary>
        Public Property CarfaxTransmissionId() As IdValue
            Get
                If m_CarfaxTransmissionId Is Nothing Then m_CarfaxTransmissionId = New IdValue
                Return m_CarfaxTransmissionId
            End Get
            Set(Value As IdValue)
                SetFieldValue(Of IdValue)(m_CarfaxTransmissionId, Value, "CarfaxTransmissionId", True)
            End Set
        End Property

        <DataField("carfaxgovernmentodometerreadings_num")> _
            <DataMember(Name:="CarfaxGovernmentOdometerReadingsNum", EmitDefaultValue:=False)> _
            Protected m_CarfaxGovernmentOdometerReadingsNum As Integer
        ''' <summary>
        ''' Second key column. With EmitDefaultValue False, a value of 0 is omitted when serialized
        ''' and comes back as 0.
        ''' </summary>
        Public Property CarfaxGovernmentOdometerReadingsNum() As Integer
            Get
                Return m_CarfaxGovernmentOdometerReadingsNum
            End Get
            Set(Value As Integer)
                SetFieldValue(Of Integer)(m_CarfaxGovernmentOdometerReadingsNum, Value, "CarfaxGovernmentOdometerReadingsNum", True)
            End Set
        End Property

        <DataField("reading_date")> _
          <DataMember(Name:="ReadingDate", EmitDefaultValue:=False)> _
          Protected m_ReadingDate As InsDateTime
        Public Property ReadingDate() As InsDateTime
            Get
                Return m_ReadingDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ReadingDate, Value, "ReadingDate", True)
            End Set
        End Property

        <DataField("mileage")> _
            <DataMember(Name:="Mileage", EmitDefaultValue:=False)> _
            Protected m_Mileage As Integer
        Public Property Mileage() As Integer
            Get
                Return m_Mileage
            End Get
            Set(Value As Integer)
                SetFieldValue(Of Integer)(m_Mileage, Value, "Mileage", True)
            End Set
        End Property

        <DataField("pcadded_date")> _
            <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> _
            Protected m_PCAddedDate As DateTime
        Public Property PCAddedDate() As DateTime
            Get
                Return m_PCAddedDate
            End Get
            Set(Value As DateTime)
                SetFieldValue(Of DateTime)(m_PCAddedDate, Value, "PCAddedDate", True)
            End Set
        End Property

#End Region

#Region " Serialization Events "

        ''' <summary>
        ''' Only the empty state is converted, so a reading date that holds a real value is written
        ''' unchanged.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'Set ZeroDateTime back to pristine state before serialization
            If m_ReadingDate.IsEmpty Then m_ReadingDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Undoes OnSerializingMethod once writing ends, returning the live object to the empty
        ''' state. Any condition added to the serializing handler needs a matching reversal here and
        ''' in OnDeserializedMethod.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ReadingDate.IsNothing Then m_ReadingDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' A copy that is read back with the date in its nothing state is put into the empty state,
        ''' so deserialized objects follow the same in-memory rule as the original.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ReadingDate.IsNothing Then m_ReadingDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
