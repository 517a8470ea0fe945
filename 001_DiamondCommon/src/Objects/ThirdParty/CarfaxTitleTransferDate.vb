' Holds one title-transfer date for a transmission, plus an added date, mapped to a table whose
' key columns are the transmission id and an entry number. The constructor gives PCAddedDate a
' fixed tick count, and the id getter creates an IdValue when none is set. Three handlers manage
' the transfer date: before writing, an empty date is set to its nothing state. After writing and
' after reading it is set back to empty. The live object therefore keeps the empty state and only
' the written form carries the nothing state.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), _
    DataLoader("Connection_Company", "CarfaxTitleTransferDates"), _
    DataTable("Connection_Company", "CarfaxTitleTransferDates", "", "carfaxtransmission_id", "carfaxtitletransferdates_num")> _
    Public Class CarfaxTitleTransferDate : Inherits InsObject

        ''' <summary>
        ''' Written straight to the field, skipping SetFieldValue. A deserialized instance does not
        ''' run this and keeps the value it received.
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
        ''' Lazily creates the IdValue so readers never get Nothing. This assignment does not pass
        ''' through SetFieldValue.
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

        <DataField("carfaxtitletransferdates_num")> _
          <DataMember(Name:="CarfaxTitleTransferDatesNum", EmitDefaultValue:=False)> _
          Protected m_CarfaxTitleTransferDatesNum As Integer
        ''' <summary>
        ''' Second key column. A 0 is omitted from serialized output and reads back as 0.
        ''' </summary>
        Public Property CarfaxTitleTransferDatesNum() As Integer
            Get
                Return m_CarfaxTitleTransferDatesNum
            End Get
            Set(Value As Integer)
                SetFieldValue(Of Integer)(m_CarfaxTitleTransferDatesNum, Value, "CarfaxTitleTransferDatesNum", True)
            End Set
        End Property

        <DataField("title_transfer_date")> _
            <DataMember(Name:="TitleTransferDate", EmitDefaultValue:=False)> _
            Protected m_TitleTransferDate As InsDateTime
        Public Property TitleTransferDate() As InsDateTime
            Get
                Return m_TitleTransferDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TitleTransferDate, Value, "TitleTransferDate", True)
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
            If m_TitleTransferDate.IsEmpty Then m_TitleTransferDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Reverses OnSerializingMethod, so a transfer date that was empty before writing is empty
        ''' again afterwards. Changes to one handler need matching changes in the other two.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_TitleTransferDate.IsNothing Then m_TitleTransferDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' A copy whose transfer date was read in the nothing state is moved to the empty state,
        ''' matching objects that were never serialized.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_TitleTransferDate.IsNothing Then m_TitleTransferDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
