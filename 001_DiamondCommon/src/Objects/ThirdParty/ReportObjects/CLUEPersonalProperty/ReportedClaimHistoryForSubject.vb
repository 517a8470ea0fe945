' Holds one reported claim history entry for a subject as four strings, using the same member
' names as the risk entry, including claimHistoryRisk. Each setter passes its field, the value and
' the property name to the inherited SetFieldValue. The three serialization hooks drop blank
' fields from the output and make sure no field is left Nothing on the live object.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.CLUEPersonalProperty

    ''' <summary>
    ''' ReportedClaimHistoryForSubject
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReportedClaimHistoryForSubject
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
        ''' Kept as text rather than a date; the serialized member name is "dateage", exactly as
        ''' written.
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
                ' Serialized as "claimHistoryRisk" even in this subject class, so data shaped for
                ' either class fills the same four members.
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
                ' Amount stays a string, so values such as currency text are neither validated nor
                ' converted in this class.
                SetFieldValue(Me.m_Amount, Value, NameOf(Amount), True)
            End Set
        End Property


        <OnSerializing> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: with Amount "  " and dateage "abc", Amount becomes Nothing and is skipped
            ' by EmitDefaultValue:=False, while dateage is written.
            If String.IsNullOrWhiteSpace(Me.m_dateage) Then Me.m_dateage = Nothing
            If String.IsNullOrWhiteSpace(Me.m_claimHistoryRisk) Then Me.m_claimHistoryRisk = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Cause) Then Me.m_Cause = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Amount) Then Me.m_Amount = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After writing, each Nothing set above goes back to String.Empty, so Amount in that
            ' example reads as String.Empty, not "  ".
            If Me.m_dateage Is Nothing Then Me.m_dateage = String.Empty
            If Me.m_claimHistoryRisk Is Nothing Then Me.m_claimHistoryRisk = String.Empty
            If Me.m_Cause Is Nothing Then Me.m_Cause = String.Empty
            If Me.m_Amount Is Nothing Then Me.m_Amount = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A stream that lacks any of the four members leaves that field Nothing, since
            ' initializers do not run on deserialization, and this restores String.Empty.
            If Me.m_dateage Is Nothing Then Me.m_dateage = String.Empty
            If Me.m_claimHistoryRisk Is Nothing Then Me.m_claimHistoryRisk = String.Empty
            If Me.m_Cause Is Nothing Then Me.m_Cause = String.Empty
            If Me.m_Amount Is Nothing Then Me.m_Amount = String.Empty
        End Sub

    End Class

End Namespace
