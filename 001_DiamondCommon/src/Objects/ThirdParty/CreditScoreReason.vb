' Holds one reason code attached to a credit score, stored as a table row and sent as a data
' contract. The row is keyed by policy, policy image, score number and reason code. Setters write
' through SetFieldValue. Blank strings are set to Nothing before writing so they are omitted, then
' restored to empty strings after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    ''' <summary>
    ''' The CreditScoreReason data object represents a reason code of a credit score for a policy in Diamond.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "CreditScoreReason")>
    <DataFieldMissing("detailstatuscode_id")>
    <DataTable("Connection_Company", "CreditScoreReason", "", New String() {"policy_id", "policyimage_num", "creditscore_num", "creditscorereason_code"})>
    <Serializable()>
    Public Class CreditScoreReason
        Inherits InsPolicyDetailTableObject

#Region " Data Elements "

        ''' <summary>
        ''' Links the reason to its parent score by matching the creditscore_num key column of
        ''' CreditScore. It stays Nothing until the getter creates it, and it is omitted when
        ''' Nothing.
        ''' </summary>
        <DataField("creditscore_num")>
        <DataMember([Name]:="CreditScoreNum", EmitDefaultValue:=False)>
        Protected m_CreditScoreNum As IdValue

        <DataField("creditscorereason_code")>
        <DataMember([Name]:="CreditScoreReasonCode", EmitDefaultValue:=False)>
        Protected m_CreditScoreReasonCode As String = String.Empty

        <DataField("dscr")>
        <DataMember([Name]:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

        ''' <summary>
        ''' Omitted on write when 0, and read back as 0.
        ''' </summary>
        <DataField("reason_sequence_num")>
        <DataMember([Name]:="ReasonSequenceNum", EmitDefaultValue:=False)>
        Protected m_ReasonSequenceNum As Integer

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Properties "

        Public Property CreditScoreNum As IdValue
            Get
                ' Creates the id on first read so that callers never receive Nothing. The new
                ' value bypasses SetFieldValue.
                If m_CreditScoreNum Is Nothing Then
                    m_CreditScoreNum = New IdValue
                End If

                Return m_CreditScoreNum
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_CreditScoreNum, value, "CreditScoreNum")
            End Set
        End Property

        Public Property CreditScoreReasonCode As String
            Get
                Return m_CreditScoreReasonCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CreditScoreReasonCode, value, "CreditScoreReasonCode")
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Description, value, "Description")
            End Set
        End Property

        Public Property ReasonSequenceNum As Integer
            Get
                Return m_ReasonSequenceNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ReasonSequenceNum, value, "ReasonSequenceNum")
            End Set
        End Property

#End Region

#Region " Serialization "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank code or description becomes Nothing so it is omitted. As a result, a code of
            ' " " reads as an empty string once the write finishes.
            If String.IsNullOrWhiteSpace(m_CreditScoreReasonCode) Then m_CreditScoreReasonCode = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores this live object after writing, so its getters return empty strings again.
            If m_CreditScoreReasonCode Is Nothing Then m_CreditScoreReasonCode = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Omitted members arrive as Nothing because initializers are not run, so they are
            ' reset to empty strings.
            If m_CreditScoreReasonCode Is Nothing Then m_CreditScoreReasonCode = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

    End Class
End Namespace
