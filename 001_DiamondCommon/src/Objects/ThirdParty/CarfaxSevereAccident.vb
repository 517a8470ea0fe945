' Holds one severe-accident entry for a transmission: first and last accident dates, a description
' and an added date, mapped to a table whose key columns are the transmission id and an entry
' number. The serialization handlers apply one rule to three fields. Before writing, empty dates
' become their nothing state and a blank description becomes Nothing. After writing and after
' reading, those changes are reversed. Between serializations the object therefore holds empty
' dates and a non-Nothing description. The three handlers must list the same fields, or an object
' will leave serialization in a different state than it entered.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), _
    DataLoader("Connection_Company", "CarfaxSevereAccident"), _
    DataTable("Connection_Company", "CarfaxSevereAccident", "", "carfaxtransmission_id", "carfaxsevereaccident_num")> _
    Public Class CarfaxSevereAccident : Inherits InsObject

        ''' <summary>
        ''' The fixed tick count goes straight into the field without SetFieldValue. Deserialized
        ''' instances skip this constructor and keep the PCAddedDate they were sent.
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
        ''' Creates an IdValue on first read when none is set, so this property never returns
        ''' Nothing. The lazy assignment does not go through SetFieldValue.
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

        <DataField("carfaxsevereaccident_num")> _
          <DataMember(Name:="CarfaxSevereAccidentNum", EmitDefaultValue:=False)> _
          Protected m_CarfaxSevereAccidentNum As Integer
        ''' <summary>
        ''' Second key column. As with the other integer members, a 0 is omitted from serialized
        ''' output and reads back as 0.
        ''' </summary>
        Public Property CarfaxSevereAccidentNum() As Integer
            Get
                Return m_CarfaxSevereAccidentNum
            End Get
            Set(Value As Integer)
                SetFieldValue(Of Integer)(m_CarfaxSevereAccidentNum, Value, "CarfaxSevereAccidentNum", True)
            End Set
        End Property

        <DataField("first_accident_date")> _
            <DataMember(Name:="FirstAccidentDate", EmitDefaultValue:=False)> _
            Protected m_FirstAccidentDate As InsDateTime
        Public Property FirstAccidentDate() As InsDateTime
            Get
                Return m_FirstAccidentDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_FirstAccidentDate, Value, "FirstAccidentDate", True)
            End Set
        End Property

        <DataField("last_accident_date")> _
            <DataMember(Name:="LastAccidentDate", EmitDefaultValue:=False)> _
            Protected m_LastAccidentDate As InsDateTime
        Public Property LastAccidentDate() As InsDateTime
            Get
                Return m_LastAccidentDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_LastAccidentDate, Value, "LastAccidentDate", True)
            End Set
        End Property

        <DataField("dscr")> _
            <DataMember(Name:="Dscr", EmitDefaultValue:=False)> _
            Protected m_Dscr As String = String.Empty
        ''' <summary>
        ''' Initialized to String.Empty for new objects. Deserialized copies rely on
        ''' OnDeserializedMethod for the same value, since field initializers do not run there.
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
            If m_LastAccidentDate.IsEmpty Then m_LastAccidentDate.SetToNothing()
            If m_FirstAccidentDate.IsEmpty Then m_FirstAccidentDate.SetToNothing()
            ' IsNullOrWhiteSpace treats "", Nothing and whitespace-only text alike. A description
            ' of " " is therefore written as absent and reads back as String.Empty.
            If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
        End Sub

        ''' <summary>
        ''' Reverses each change made before writing, so the live object keeps empty dates and a
        ''' non-Nothing description once serialization ends.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_LastAccidentDate.IsNothing Then m_LastAccidentDate.SetToEmpty()
            If m_FirstAccidentDate.IsNothing Then m_FirstAccidentDate.SetToEmpty()
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

        ''' <summary>
        ''' Applies the same restoration to a freshly read copy. A description missing from the
        ''' input would otherwise stay Nothing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_LastAccidentDate.IsNothing Then m_LastAccidentDate.SetToEmpty()
            If m_FirstAccidentDate.IsNothing Then m_FirstAccidentDate.SetToEmpty()
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

#End Region

    End Class
End Namespace
