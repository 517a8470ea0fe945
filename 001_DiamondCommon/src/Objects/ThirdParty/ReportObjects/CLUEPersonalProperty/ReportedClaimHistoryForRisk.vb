' Holds one reported claim history entry for a risk as four strings (dateage, claimHistoryRisk,
' Cause and Amount), with Amount also kept as text. Each setter routes through the inherited
' SetFieldValue with the property name. The three serialization hooks keep every field non-Nothing
' on the live object while leaving blank fields out of the output.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.CLUEPersonalProperty

    ''' <summary>
    ''' ReportedClaimHistoryForRisk
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReportedClaimHistoryForRisk
        Inherits InsObject

        ''' <summary>
        ''' dateage
        ''' </summary>
        <DataMember(Name:="dateage", EmitDefaultValue:=False)> _
        Private m_dateage As String = String.Empty

        ''' <summary>
        ''' claimHistoryRisk
        ''' </summary>
        <DataMember(Name:="claimHistoryRisk", EmitDefaultValue:=False)> _
        Private m_claimHistoryRisk As String = String.Empty

        ''' <summary>
        ''' Cause
        ''' </summary>
        <DataMember(Name:="Cause", EmitDefaultValue:=False)> _
        Private m_Cause As String = String.Empty

        ''' <summary>
        ''' Amount
        ''' </summary>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Private m_Amount As String = String.Empty


        ''' <summary>
        ''' Not parsed as a date here; it is held and serialized as plain text under the member name
        ''' "dateage".
        ''' </summary>
        Public Property dateage() As String
            Get
                Return Me.m_dateage
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_dateage, Value, NameOf(dateage), True)
            End Set
        End Property

        Public Property claimHistoryRisk() As String
            Get
                Return Me.m_claimHistoryRisk
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_claimHistoryRisk, Value, NameOf(claimHistoryRisk), True)
            End Set
        End Property

        Public Property Cause() As String
            Get
                Return Me.m_Cause
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_Cause, Value, NameOf(Cause), True)
            End Set
        End Property

        Public Property Amount() As String
            Get
                Return Me.m_Amount
            End Get
            Set(ByVal Value As String)
                ' Amount is typed String, so any numeric parsing or formatting is left to callers.
                SetFieldValue(Me.m_Amount, Value, NameOf(Amount), True)
            End Set
        End Property


        <OnSerializing> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Each field is checked on its own: with dateage "" and Cause "abc", only dateage
            ' becomes Nothing and is omitted, while Cause is written.
            If String.IsNullOrWhiteSpace(Me.m_dateage) Then Me.m_dateage = Nothing
            If String.IsNullOrWhiteSpace(Me.m_claimHistoryRisk) Then Me.m_claimHistoryRisk = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Cause) Then Me.m_Cause = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Amount) Then Me.m_Amount = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Reverses the Nothing assignments from OnSerializingMethod after writing; a field
            ' that held " " before serializing is String.Empty afterward.
            If Me.m_dateage Is Nothing Then Me.m_dateage = String.Empty
            If Me.m_claimHistoryRisk Is Nothing Then Me.m_claimHistoryRisk = String.Empty
            If Me.m_Cause Is Nothing Then Me.m_Cause = String.Empty
            If Me.m_Amount Is Nothing Then Me.m_Amount = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Fields missing from the stream arrive as Nothing, because field initializers are
            ' skipped during deserialization, and become String.Empty here.
            If Me.m_dateage Is Nothing Then Me.m_dateage = String.Empty
            If Me.m_claimHistoryRisk Is Nothing Then Me.m_claimHistoryRisk = String.Empty
            If Me.m_Cause Is Nothing Then Me.m_Cause = String.Empty
            If Me.m_Amount Is Nothing Then Me.m_Amount = String.Empty
        End Sub

    End Class

End Namespace
