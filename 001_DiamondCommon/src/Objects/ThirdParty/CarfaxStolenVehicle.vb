' Holds one stolen-vehicle entry for a transmission: first and last stolen dates, a description
' and an added date, mapped to a table whose key columns are the transmission id and an entry
' number. The constructor seeds PCAddedDate with a fixed tick count, and the id getter fills in an
' IdValue on demand. Around serialization, empty dates are switched to their nothing state and a
' blank description to Nothing before writing. Both are switched back after writing and after
' reading. As a result, nothing states appear only in the written form.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), _
    DataLoader("Connection_Company", "CarfaxStolenVehicle"), _
    DataTable("Connection_Company", "CarfaxStolenVehicle", "", "carfaxtransmission_id", "carfaxstolenvehicle_num")> _
    Public Class CarfaxStolenVehicle : Inherits InsObject

        ''' <summary>
        ''' A direct field write, so this starting value bypasses SetFieldValue. Deserialization
        ''' does not call this constructor.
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
        ''' Replaces a Nothing field with a new IdValue on read, without calling SetFieldValue, so
        ''' callers can use the result without a null check.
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

        <DataField("carfaxstolenvehicle_num")> _
          <DataMember(Name:="CarfaxStolenVehicleNum", EmitDefaultValue:=False)> _
          Protected m_CarfaxStolenVehicleNum As Integer
        ''' <summary>
        ''' Entry number within the transmission's rows. A value of 0 is omitted from serialized
        ''' output because EmitDefaultValue is False.
        ''' </summary>
        Public Property CarfaxStolenVehicleNum() As Integer
            Get
                Return m_CarfaxStolenVehicleNum
            End Get
            Set(Value As Integer)
                SetFieldValue(Of Integer)(m_CarfaxStolenVehicleNum, Value, "CarfaxStolenVehicleNum", True)
            End Set
        End Property

        <DataField("first_stolen_date")> _
            <DataMember(Name:="FirstStolenDate", EmitDefaultValue:=False)> _
            Protected m_FirstStolenDate As InsDateTime
        Public Property FirstStolenDate() As InsDateTime
            Get
                Return m_FirstStolenDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_FirstStolenDate, Value, "FirstStolenDate", True)
            End Set
        End Property

        <DataField("last_stolen_date")> _
            <DataMember(Name:="LastStolenDate", EmitDefaultValue:=False)> _
            Protected m_LastStolenDate As InsDateTime
        Public Property LastStolenDate() As InsDateTime
            Get
                Return m_LastStolenDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_LastStolenDate, Value, "LastStolenDate", True)
            End Set
        End Property

        <DataField("dscr")> _
            <DataMember(Name:="Dscr", EmitDefaultValue:=False)> _
            Protected m_Dscr As String = String.Empty
        ''' <summary>
        ''' Starts as String.Empty. Outside serialization the handlers never leave it Nothing,
        ''' though assigning Nothing through this setter is still possible.
        ''' </summary>
        Public Property Dscr() As String
            Get
                Return m_Dscr
            End Get
            Set(Value As String)
                SetFieldValue(Of String)(m_Dscr, Value, "Dscr", True)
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

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'Set ZeroDateTime back to pristine state before serialization
            If m_LastStolenDate.IsEmpty Then m_LastStolenDate.SetToNothing()
            If m_FirstStolenDate.IsEmpty Then m_FirstStolenDate.SetToNothing()
            ' Blank includes whitespace-only text. For example, "\t" is dropped from the output
            ' and comes back as String.Empty on both this object and the copy.
            If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and puts back the empty dates and empty description that the live
        ''' object held before OnSerializingMethod.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_LastStolenDate.IsNothing Then m_LastStolenDate.SetToEmpty()
            If m_FirstStolenDate.IsNothing Then m_FirstStolenDate.SetToEmpty()
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

        ''' <summary>
        ''' Field initializers are not applied during deserialization. This handler is therefore
        ''' what gives a read-back copy its empty dates and non-Nothing description.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_LastStolenDate.IsNothing Then m_LastStolenDate.SetToEmpty()
            If m_FirstStolenDate.IsNothing Then m_FirstStolenDate.SetToEmpty()
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

#End Region

    End Class
End Namespace
