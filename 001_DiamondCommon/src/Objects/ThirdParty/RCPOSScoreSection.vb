' Holds one named score section linked to an ISO transmission id, with an integer score and the
' date the row was added. Every property setter passes its field and name to the inherited
' SetFieldValue, and the two IdValue getters create an empty IdValue on first read. The
' serialization callbacks apply the blank-to-Nothing-and-back cycle to SectionName, the only
' string field.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports System.Xml.Serialization

Namespace Objects.ThirdParty
    ''' <summary>
    ''' No single id column is given here. The column array holds isotransmission_id and
    ''' rcposscoresection_num, and both are IdValue fields.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "RCPOSScoreSection")> _
    <DataTable("Connection_Company", "RCPOSScoreSection", "", New String() {"isotransmission_id", "rcposscoresection_num"})> _
    Public Class RCPOSScoreSection
        Inherits InsObject

#Region " Class Data Members "

        <DataField("isotransmission_id")>
        <DataMember(name:="ISOTransmissionId", EmitDefaultValue:=False)>
        Protected m_ISOTransmissionId As IdValue

        <DataField("rcposscoresection_num")>
        <DataMember(name:="RCPOSScoreSectionNum", EmitDefaultValue:=False)>
        Protected m_RCPOSScoreSectionNum As IdValue

        <DataField("section_name")>
        <DataMember(name:="SectionName", EmitDefaultValue:=False)>
        Protected m_SectionName As String = String.Empty

        ''' <summary>
        ''' With EmitDefaultValue:=False, a score of 0 is left out of the output; a missing Integer
        ''' reads back as 0, so the value round-trips unchanged.
        ''' </summary>
        <DataField("score")>
        <DataMember(name:="Score", EmitDefaultValue:=False)>
        Protected m_Score As Integer

        <DataField("pcadded_date")>
        <DataMember(name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As DateTime = #1/1/1800#

#End Region

#Region "Properties"

        Public Property ISOTransmissionId() As IdValue
            Get
                ' If the field is Nothing, the getter creates and keeps an empty IdValue; the
                ' section number getter below does the same.
                If m_ISOTransmissionId Is Nothing Then m_ISOTransmissionId = New IdValue()
                Return m_ISOTransmissionId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_ISOTransmissionId, value, "ISOTransmissionId", True)
            End Set
        End Property

        Public Property RCPOSScoreSectionNum As IdValue
            Get
                If m_RCPOSScoreSectionNum Is Nothing Then m_RCPOSScoreSectionNum = New IdValue()
                Return m_RCPOSScoreSectionNum
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_RCPOSScoreSectionNum, value, "RCPOSScoreSectionNum", True)
            End Set
        End Property

        Public Property SectionName As String
            Get
                Return m_SectionName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_SectionName, value, "SectionName", True)
            End Set
        End Property

        Public Property Score As Integer
            Get
                Return m_Score
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_Score, value, "Score", True)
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

#Region "Events"
#Region "Serialize Events"
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Set empty strings to nothing to save space.
            If String.IsNullOrWhiteSpace(m_SectionName) Then
                m_SectionName = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Set nothing to empty strings for standard use.
            If (m_SectionName Is Nothing) Then
                m_SectionName = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Set nothing to empty strings for standard use.
            If (m_SectionName Is Nothing) Then
                m_SectionName = String.Empty
            End If
        End Sub
#End Region
#End Region

    End Class
End Namespace
