' Holds one score result record: integer total and credit proxy scores, risk group, color and
' decile text, two Boolean fraud flags and an added date, along with two IdValue ids created
' lazily on first read. Stored fields carry DataField names and their setters route through the
' inherited SetFieldValue, while the three decile strings and the risk group message have a
' DataMember but no DataField. OnSerializing blanks six strings to Nothing so they are left out of
' the payload, OnSerialized restores those six to String.Empty afterward, and OnDeserialized fills
' seven strings that an incoming payload lacks.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    ''' <summary>
    ''' Unlike the imported vehicle class, the DataTable attribute's third argument is an empty
    ''' string and its last two name isotransmission_id and rcposscore_num; the class is not Partial
    ''' and has no KnownType or child collection.
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0"), DataLoader("Connection_Company", "RCPOSScore"), DataTable("Connection_Company", "RCPOSScore", "", "isotransmission_id", "rcposscore_num")>
    <Serializable>
    Public Class RCPOSScore
        Inherits InsObject


#Region "Properties"

        ''' <summary>
        ''' Stays Nothing until first read through the property, then is created empty; a Nothing
        ''' value is left out of the data contract payload.
        ''' </summary>
        <DataField("isotransmission_id")>
        <DataMember(Name:="ISOTransmissionId", EmitDefaultValue:=False)>
        Protected m_ISOTransmissionId As IdValue

        ''' <summary>
        ''' Gets or sets the ISO transmission ID.
        ''' </summary>
        Public Property ISOTransmissionId As IdValue
            Get
                ' A getter call alters state here, so a record whose id was never set gains an
                ' empty IdValue that a later serialization will write.
                If m_ISOTransmissionId Is Nothing Then
                    m_ISOTransmissionId = New IdValue
                End If

                Return m_ISOTransmissionId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_ISOTransmissionId, value, "ISOTransmissionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Same lazy pattern as ISOTransmissionId, so reading either id never returns Nothing but
        ''' does fill in the field.
        ''' </summary>
        <DataField("rcposscore_num")>
        <DataMember(Name:="RCPOSScoreNum", EmitDefaultValue:=False)>
        Protected m_RCPOSScoreNum As IdValue

        ''' <summary>
        ''' Gets or sets the RCPOS Score Number.
        ''' </summary>
        Public Property RCPOSScoreNum As IdValue
            Get
                If m_RCPOSScoreNum Is Nothing Then
                    m_RCPOSScoreNum = New IdValue
                End If

                Return m_RCPOSScoreNum
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_RCPOSScoreNum, value, "RCPOSScoreNum", True)
            End Set
        End Property

        ''' <summary>
        ''' One of the six strings OnSerializing blanks to Nothing; any new String field must be
        ''' added to the matching callback lists.
        ''' </summary>
        <DataField("risk_group")>
        <DataMember(Name:="RiskGroup", EmitDefaultValue:=False)>
        Protected m_RiskGroup As String = String.Empty

        ''' <summary>
        ''' Gets or sets the risk group
        ''' </summary>
        Public Property RiskGroup As String
            Get
                Return m_RiskGroup
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_RiskGroup, value, "RiskGroup", True)
            End Set
        End Property

        <DataField("score_color")>
        <DataMember(Name:="ScoreColor", EmitDefaultValue:=False)>
        Protected m_ScoreColor As String = String.Empty

        ''' <summary>
        ''' Gets or sets the score color
        ''' </summary>
        Public Property ScoreColor As String
            Get
                Return m_ScoreColor
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ScoreColor, value, "ScoreColor", True)
            End Set
        End Property

        ''' <summary>
        ''' With EmitDefaultValue False a score of 0 is not written, and a reader that finds it
        ''' missing also gets 0, so a zero score and an absent one look the same.
        ''' </summary>
        <DataField("total_score")>
        <DataMember(Name:="TotalScore", EmitDefaultValue:=False)>
        Protected m_TotalScore As Integer

        ''' <summary>
        ''' Gets or sets the total score
        ''' </summary>
        Public Property TotalScore As Integer
            Get
                Return m_TotalScore
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_TotalScore, value, "TotalScore", True)
            End Set
        End Property

        ''' <summary>
        ''' False is the default and is not written, so only a True flag appears in the payload; the
        ''' same holds for the Inovatus flag below.
        ''' </summary>
        <DataField("fraud_warning_indicator")>
        <DataMember(Name:="FraudWarningIndicator", EmitDefaultValue:=False)>
        Protected m_FraudWarningIndicator As Boolean

        ''' <summary>
        ''' Gets or sets the fraud warning indicator
        ''' </summary>
        Public Property FraudWarningIndicator As Boolean
            Get
                Return m_FraudWarningIndicator
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_FraudWarningIndicator, value, "FraudWarningIndicator", True)
            End Set
        End Property

        <DataField("inovatus_fraud_indicator")>
        <DataMember(Name:="InovatusFraudIndicator", EmitDefaultValue:=False)>
        Protected m_InovatusFraudIndicator As Boolean

        ''' <summary>
        ''' Gets or sets the Inovatus fraud indicator
        ''' </summary>
        Public Property InovatusFraudIndicator As Boolean
            Get
                Return m_InovatusFraudIndicator
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_InovatusFraudIndicator, value, "InovatusFraudIndicator", True)
            End Set
        End Property

        <DataField("score_decile")>
        <DataMember(Name:="ScoreDecile", EmitDefaultValue:=False)>
        Protected m_ScoreDecile As String = String.Empty

        ''' <summary>
        ''' Gets or sets the score decile
        ''' </summary>
        Public Property ScoreDecile As String
            Get
                Return m_ScoreDecile
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ScoreDecile, value, "ScoreDecile", True)
            End Set
        End Property

        <DataField("credit_proxy_score")>
        <DataMember(Name:="CreditProxyScore", EmitDefaultValue:=False)>
        Protected m_CreditProxyScore As Integer

        ''' <summary>
        ''' Gets or sets the credit proxy score
        ''' </summary>
        Public Property CreditProxyScore As Integer
            Get
                Return m_CreditProxyScore
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_CreditProxyScore, value, "CreditProxyScore", True)
            End Set
        End Property

        ''' <summary>
        ''' Starts at 1/1/1800 rather than DateTime's zero value, so it is always written; a payload
        ''' without it deserializes to DateTime.MinValue because the initializer is skipped.
        ''' </summary>
        <DataField("pcadded_date")>
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As DateTime = #1/1/1800#

        ''' <summary>
        ''' Gets or sets the pc added date
        ''' </summary>
        Public Property PCAddedDate As DateTime
            Get
                Return m_PCAddedDate
            End Get
            Set(value As DateTime)
                SetFieldValue(Of DateTime)(m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Has no DataField, unlike the fields above, so only the DataMember carries it; it appears
        ''' in all three callback lists.
        ''' </summary>
        <DataMember(Name:="ScoreDecileMessage", EmitDefaultValue:=False)>
        Protected m_ScoreDecileMessage As String = String.Empty

        ''' <summary>
        ''' Gets or sets the score decile message
        ''' </summary>
        Public Property ScoreDecileMessage As String
            Get
                Return m_ScoreDecileMessage
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ScoreDecileMessage, value, "ScoreDecileMessage", True)
            End Set
        End Property

        <DataMember(Name:="ScoreDecileLabel", EmitDefaultValue:=False)>
        Protected m_ScoreDecileLabel As String = String.Empty

        ''' <summary>
        ''' Gets or sets the score decile label
        ''' </summary>
        Public Property ScoreDecileLabel As String
            Get
                Return m_ScoreDecileLabel
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ScoreDecileLabel, value, "ScoreDecileLabel", True)
            End Set
        End Property

        <DataMember(Name:="ScoreDecileColor", EmitDefaultValue:=False)>
        Protected m_ScoreDecileColor As String = String.Empty

        ''' <summary>
        ''' Gets or sets the score decile color
        ''' </summary>
        Public Property ScoreDecileColor As String
            Get
                Return m_ScoreDecileColor
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ScoreDecileColor, value, "ScoreDecileColor", True)
            End Set
        End Property

        ''' <summary>
        ''' Left out of OnSerializing and OnSerialized, so an empty or whitespace value is written
        ''' as it is rather than dropped; only OnDeserialized resets it, turning a missing member
        ''' into String.Empty.
        ''' </summary>
        <DataMember(Name:="RiskGroupMessage", EmitDefaultValue:=False)>
        Protected m_RiskGroupMessage As String = String.Empty

        ''' <summary>
        ''' Gets or sets the risk group message
        ''' </summary>
        Public Property RiskGroupMessage As String
            Get
                Return m_RiskGroupMessage
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_RiskGroupMessage, value, "RiskGroupMessage", True)
            End Set
        End Property

#End Region

#Region "Methods"

#Region "Serialization"
#Region "OnSerializing"
        ''' <summary>
        ''' Empty and null strings are excluded from serialization.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Whitespace-only values also count as blank here, so a value of "  " is not written
            ' and becomes String.Empty once OnSerialized runs.
            If String.IsNullOrWhiteSpace(m_RiskGroup) Then
                m_RiskGroup = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ScoreColor) Then
                m_ScoreColor = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ScoreDecile) Then
                m_ScoreDecile = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ScoreDecileMessage) Then
                m_ScoreDecileMessage = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ScoreDecileLabel) Then
                m_ScoreDecileLabel = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ScoreDecileColor) Then
                m_ScoreDecileColor = Nothing
            End If
        End Sub
#End Region

#Region "OnSerialized"
        ''' <summary>
        ''' Runs after the writer finishes and must list exactly the six fields OnSerializing nulls;
        ''' a field missing here would keep returning Nothing from its getter after the object is
        ''' written.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' String.Empty is put back after writing so the getters do not return Nothing. The test
            ' is "Is Nothing", a null-reference test, since a VB "= Nothing" would also match
            ' empty strings.
            If m_RiskGroup Is Nothing Then
                m_RiskGroup = String.Empty
            End If

            If m_ScoreColor Is Nothing Then
                m_ScoreColor = String.Empty
            End If

            If m_ScoreDecile Is Nothing Then
                m_ScoreDecile = String.Empty
            End If

            If m_ScoreDecileMessage Is Nothing Then
                m_ScoreDecileMessage = String.Empty
            End If

            If m_ScoreDecileLabel Is Nothing Then
                m_ScoreDecileLabel = String.Empty
            End If

            If m_ScoreDecileColor Is Nothing Then
                m_ScoreDecileColor = String.Empty
            End If
        End Sub
#End Region

#Region "OnDeserialized"
        ''' <summary>
        ''' Integer, Boolean and date members absent from the payload keep their zero values, so
        ''' PCAddedDate becomes DateTime.MinValue rather than 1/1/1800.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' The data contract serializer does not run field initializers, so members missing
            ' from the payload arrive as Nothing. These seven are reset to String.Empty.
            If m_RiskGroup Is Nothing Then
                m_RiskGroup = String.Empty
            End If

            If m_ScoreColor Is Nothing Then
                m_ScoreColor = String.Empty
            End If

            If m_ScoreDecile Is Nothing Then
                m_ScoreDecile = String.Empty
            End If

            If m_ScoreDecileMessage Is Nothing Then
                m_ScoreDecileMessage = String.Empty
            End If

            If m_ScoreDecileLabel Is Nothing Then
                m_ScoreDecileLabel = String.Empty
            End If

            If m_ScoreDecileColor Is Nothing Then
                m_ScoreDecileColor = String.Empty
            End If

            If m_RiskGroupMessage Is Nothing Then
                m_RiskGroupMessage = String.Empty
            End If
        End Sub
#End Region
#End Region
#End Region

    End Class

End Namespace
