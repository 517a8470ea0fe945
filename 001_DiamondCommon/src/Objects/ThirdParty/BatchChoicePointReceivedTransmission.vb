' Holds one line of a received batch transmission, keyed by an id and a line number, with the
' received text and a processed flag. The attributes tie each field to a data-contract member name
' and to a column of the table named in the DataTable attribute. The last two arguments of that
' attribute repeat the id and line-number columns. Setters pass through the inherited
' SetFieldValue, and three serialization hooks keep a blank received string out of the output
' while never leaving it Nothing in memory.
Option Strict On
Option Explicit On


Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "BatchChoicePointReceivedTransmission", "", "batchchoicepointreceivedtransmission_id", "transmissionline_num")> _
    Public Class BatchChoicePointReceivedTransmission
        Inherits InsObject

#Region " Class Data "

        <DataMember(Name:="BatchChoicePointReceivedTransmissionId", EmitDefaultValue:=False), _
         DataField("batchchoicepointreceivedtransmission_id")> _
        Private m_BatchChoicePointReceivedTransmissionId As IdValue

        <DataMember(Name:="TransmissionLineNum", EmitDefaultValue:=False), _
         DataField("transmissionline_num")> _
        Private m_TransmissionLineNum As Int32

        ''' <summary>
        ''' Starts as String.Empty, but initializers do not run when an instance is deserialized,
        ''' which is why OnDeserializedMethod puts the empty string back.
        ''' </summary>
        <DataMember(Name:="DataChoicePointReceived", EmitDefaultValue:=False), _
         DataField("data_choicepoint_received")> _
        Private m_DataChoicePointReceived As String = String.Empty

        <DataMember(Name:="ProcessedStatus", EmitDefaultValue:=False), _
         DataField("processed_status")> _
        Private m_ProcessedStatus As Boolean

#End Region

        ''' <summary>
        ''' The field has no initializer and this getter does not create one, so it returns Nothing
        ''' until a value is assigned or read in.
        ''' </summary>
        Public Property BatchChoicePointReceivedTransmissionId() As IdValue
            Get
                Return m_BatchChoicePointReceivedTransmissionId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_BatchChoicePointReceivedTransmissionId, value, "BatchChoicePointReceivedTransmissionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of m_TransmissionLineNum
        ''' </summary>
        Public Property TransmissionLineNum() As Int32
            Get
                Return m_TransmissionLineNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_TransmissionLineNum, value, "TransmissionLineNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of m_DataChoicePointReceived
        ''' </summary>
        Public Property DataChoicePointReceived() As String
            Get
                Return m_DataChoicePointReceived
            End Get
            Set(value As String)
                SetFieldValue(m_DataChoicePointReceived, value, "DataChoicePointReceived", True)
            End Set
        End Property

        Public Property ProcessedStatus() As Boolean
            Get
                Return m_ProcessedStatus
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ProcessedStatus, value, "ProcessedStatus", True)
            End Set
        End Property

#Region "Serialization Routines"

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank text becomes Nothing so EmitDefaultValue:=False drops the member; for example
            ' a value of three spaces is written as absent and afterwards holds an empty string,
            ' not the spaces.
            If String.IsNullOrWhiteSpace(m_DataChoicePointReceived) Then m_DataChoicePointReceived = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Undoes the Nothing set by OnSerializingMethod, so the property again returns
            ' String.Empty once the write is finished.
            If m_DataChoicePointReceived Is Nothing Then m_DataChoicePointReceived = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_DataChoicePointReceived Is Nothing Then m_DataChoicePointReceived = String.Empty
        End Sub

#End Region

    End Class

End Namespace
