' Holds one potential-damage entry for a transmission: first and last dates, a description and an
' added date, mapped to a table whose key columns are the transmission id and an entry number.
' Three serialization handlers work as a set. Before writing, both dates are moved from their
' empty state to their nothing state and a blank description becomes Nothing. Right after writing,
' and again after reading, the reverse is applied. Live objects therefore keep empty dates and a
' non-Nothing description, while the written form carries the nothing states and omits a blank
' description. Any field changed in the first handler needs the same reversal in the other two.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), _
    DataLoader("Connection_Company", "CarfaxPotentialDamage"), _
    DataTable("Connection_Company", "CarfaxPotentialDamage", "", "carfaxtransmission_id", "carfaxpotentialdamage_num")> _
    Public Class CarfaxPotentialDamage : Inherits InsObject

        ''' <summary>
        ''' Deserialization skips this constructor and the field initializers below. That is why
        ''' OnDeserializedMethod has to restore Dscr itself.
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
        ''' Lazily creates the IdValue when the field is Nothing, so readers always get an object.
        ''' The assignment made here bypasses SetFieldValue.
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

        <DataField("carfaxpotentialdamage_num")> _
            <DataMember(Name:="CarfaxPotentialDamageNum", EmitDefaultValue:=False)> _
            Protected m_CarfaxPotentialDamageNum As Integer
        Public Property CarfaxPotentialDamageNum() As Integer
            Get
                Return m_CarfaxPotentialDamageNum
            End Get
            Set(Value As Integer)
                SetFieldValue(Of Integer)(m_CarfaxPotentialDamageNum, Value, "CarfaxPotentialDamageNum", True)
            End Set
        End Property

        <DataField("first_potential_damage_date")> _
            <DataMember(Name:="FirstPotentialDamageDate", EmitDefaultValue:=False)> _
            Protected m_FirstPotentialDamageDate As InsDateTime
        ''' <summary>
        ''' Unlike the id getter, neither date getter creates a value lazily. The handlers below
        ''' call IsEmpty and IsNothing on these fields directly.
        ''' </summary>
        Public Property FirstPotentialDamageDate() As InsDateTime
            Get
                Return m_FirstPotentialDamageDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_FirstPotentialDamageDate, Value, "FirstPotentialDamageDate", True)
            End Set
        End Property

        <DataField("last_potential_damage_date")> _
            <DataMember(Name:="LastPotentialDamageDate", EmitDefaultValue:=False)> _
            Protected m_LastPotentialDamageDate As InsDateTime
        Public Property LastPotentialDamageDate() As InsDateTime
            Get
                Return m_LastPotentialDamageDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_LastPotentialDamageDate, Value, "LastPotentialDamageDate", True)
            End Set
        End Property

        <DataField("dscr")> _
            <DataMember(Name:="Dscr", EmitDefaultValue:=False)> _
            Protected m_Dscr As String = String.Empty
        ''' <summary>
        ''' The initializer and the handlers keep Dscr non-Nothing outside serialization, but this
        ''' setter still accepts Nothing from callers.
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
            If m_LastPotentialDamageDate.IsEmpty Then m_LastPotentialDamageDate.SetToNothing()
            If m_FirstPotentialDamageDate.IsEmpty Then m_FirstPotentialDamageDate.SetToNothing()
            ' Whitespace counts as blank. For example, a description of "   " becomes Nothing here
            ' and is omitted from the output because EmitDefaultValue is False. It then comes back
            ' as String.Empty, both on this object after writing and on the deserialized copy, so
            ' the spaces are lost.
            If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
        End Sub

        ''' <summary>
        ''' Restores the in-memory defaults that OnSerializingMethod changed, so the object is
        ''' usable again once writing finishes.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_LastPotentialDamageDate.IsNothing Then m_LastPotentialDamageDate.SetToEmpty()
            If m_FirstPotentialDamageDate.IsNothing Then m_FirstPotentialDamageDate.SetToEmpty()
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

        ''' <summary>
        ''' A description omitted from the input arrives as Nothing, because the String.Empty
        ''' initializer is not applied on deserialization. It is turned into String.Empty here, and
        ''' the two dates get the same treatment as after serializing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_LastPotentialDamageDate.IsNothing Then m_LastPotentialDamageDate.SetToEmpty()
            If m_FirstPotentialDamageDate.IsNothing Then m_FirstPotentialDamageDate.SetToEmpty()
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

#End Region

    End Class
End Namespace
