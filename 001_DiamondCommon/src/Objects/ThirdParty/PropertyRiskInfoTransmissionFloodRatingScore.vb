' Holds one flood rating score for a property risk transmission, mapped to the
' PropertyRiskInfoTransmissionFloodRatingScore table and serialized as a data contract. Unlike the
' fire-protection and fire-station classes, its DataTable column array lists two columns, the
' parent transmission id and the score number. Properties write through SetFieldValue, and the
' serialization callbacks apply the same blank-to-Nothing-and-back handling to the three code
' strings.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports IdValue = Diamond.Common.Objects.IdValue

Namespace Objects.ThirdParty
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "PropertyRiskInfoTransmissionFloodRatingScore", "", New String() {"propertyriskinfotransmission_id", "propertyriskinfotransmissionfloodratingscore_num"})>
    <DataLoader("Connection_Company", "PropertyRiskInfoTransmissionFloodRatingScore")>
    Public Class PropertyRiskInfoTransmissionFloodRatingScore
        Inherits InsTableObject

#Region "  Attributes  "

#Region "  Table Attributes  "

        ''' <summary>
        ''' Typed as IdValue like the parent id, and filled in lazily by its getter. Together with
        ''' propertyriskinfotransmission_id, it makes up the two entries of the DataTable column
        ''' array.
        ''' </summary>
        <DataField("propertyriskinfotransmissionfloodratingscore_num")>
        <DataMember(Name:="PropertyRiskInfoTransmissionFloodRatingScoreNum", EmitDefaultValue:=False)>
        Protected m_PropertyRiskInfoTransmissionFloodRatingScoreNum As IdValue

        <DataField("propertyriskinfotransmission_id")>
        <DataMember(Name:="PropertyRiskInfoTransmissionId", EmitDefaultValue:=False)>
        Protected m_PropertyRiskInfoTransmissionId As IdValue

        <DataField("main_peril_code ")>
        <DataMember(Name:="MainPerilCode", EmitDefaultValue:=False)>
        Protected m_MainPerilCode As String = String.Empty

        <DataField("sub_peril_code")>
        <DataMember(Name:="SubPerilCode", EmitDefaultValue:=False)>
        Protected m_SubPerilCode As String = String.Empty

        ''' <summary>
        ''' A score of 0 is left out when serialized and reads back as 0, because an Int32 field
        ''' defaults to zero.
        ''' </summary>
        <DataField("score")>
        <DataMember(Name:="Score", EmitDefaultValue:=False)>
        Protected m_Score As Int32

        ''' <summary>
        ''' Text like the two peril codes, so a blank rating zone is sent as absent and restored as
        ''' String.Empty.
        ''' </summary>
        <DataField("rating_zone_code")>
        <DataMember(Name:="RatingZoneCode", EmitDefaultValue:=False)>
        Protected m_RatingZoneCode As String = String.Empty

#End Region

#End Region

#Region "  Properties  "

#Region "  Table Properties  "

        ''' <summary>
        ''' Creates and stores a new IdValue on first read when the field is Nothing, so callers
        ''' never receive Nothing.
        ''' </summary>
        Public Property PropertyRiskInfoTransmissionFloodRatingScoreNum() As IdValue
            Get
                If m_PropertyRiskInfoTransmissionFloodRatingScoreNum Is Nothing Then m_PropertyRiskInfoTransmissionFloodRatingScoreNum = New IdValue()
                Return m_PropertyRiskInfoTransmissionFloodRatingScoreNum
            End Get
            Set(ByVal Value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_PropertyRiskInfoTransmissionFloodRatingScoreNum, Value, "PropertyRiskInfoTransmissionFloodRatingScoreNum", True)
            End Set
        End Property

        Public Property PropertyRiskInfoTransmissionId() As IdValue
            Get
                If m_PropertyRiskInfoTransmissionId Is Nothing Then m_PropertyRiskInfoTransmissionId = New IdValue()
                Return m_PropertyRiskInfoTransmissionId
            End Get
            Set(ByVal Value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_PropertyRiskInfoTransmissionId, Value, "PropertyRiskInfoTransmissionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Plain text with no validation here. A whitespace-only code does not survive
        ''' serialization: it becomes String.Empty on both the sending and the receiving object.
        ''' </summary>
        Public Property MainPerilCode() As String
            Get
                Return m_MainPerilCode
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_MainPerilCode, Value, "MainPerilCode", True)
            End Set
        End Property

        Public Property SubPerilCode() As String
            Get
                Return m_SubPerilCode
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_SubPerilCode, Value, "SubPerilCode", True)
            End Set
        End Property

        ''' <summary>
        ''' The value is stored as given; no range is enforced.
        ''' </summary>
        Public Property Score() As Int32
            Get
                Return m_Score
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Int32)(m_Score, Value, "Score", True)
            End Set
        End Property

        Public Property RatingZoneCode() As String
            Get
                Return m_RatingZoneCode
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_RatingZoneCode, Value, "RatingZoneCode", True)
            End Set
        End Property

#End Region

#End Region

#Region "  Methods  "

        ''' <summary>
        ''' Empty; the three code strings get String.Empty from their initializers and, after
        ''' deserialization, from OnDeserializedMethod.
        ''' </summary>
        Public Sub New()

        End Sub

#Region "SerializingMethods"
        ''' <summary>
        ''' Runs before writing and turns each blank or whitespace code into Nothing so that
        ''' EmitDefaultValue:=False omits it. The three lines cover every string field in this
        ''' class.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Used for intializing DefaultValues during serialization
            If String.IsNullOrWhiteSpace(m_MainPerilCode) Then m_MainPerilCode = Nothing
            If String.IsNullOrWhiteSpace(m_SubPerilCode) Then m_SubPerilCode = Nothing
            If String.IsNullOrWhiteSpace(m_RatingZoneCode) Then m_RatingZoneCode = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and turns each Nothing back into String.Empty, so the live object
        ''' never keeps the temporary Nothing values set by OnSerializingMethod.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Used for intializing defaults that are null when serialized with the EmitDefaultValue as false.
            If m_MainPerilCode Is Nothing Then m_MainPerilCode = String.Empty
            If m_SubPerilCode Is Nothing Then m_SubPerilCode = String.Empty
            If m_RatingZoneCode Is Nothing Then m_RatingZoneCode = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after reading. A code missing from the payload is Nothing, because initializers did
        ''' not run, and is set to String.Empty here; the numeric score and the IdValue fields need
        ''' no step.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Used for intializing defaults that are null when serialized with the EmitDefaultValue as false.
            If m_MainPerilCode Is Nothing Then m_MainPerilCode = String.Empty
            If m_SubPerilCode Is Nothing Then m_SubPerilCode = String.Empty
            If m_RatingZoneCode Is Nothing Then m_RatingZoneCode = String.Empty
        End Sub

#End Region

#End Region

    End Class

End Namespace
