' Holds one problem-flag record for a policy, with a reason id, a flag, free-text comments and a
' user id, and exposes it both as a data contract and as a column-mapped detail row. The two id
' getters create an empty IdValue on first read, so callers never receive Nothing. Every setter
' passes its value, with the property name, to the inherited SetFieldValue. The serialization
' callbacks keep Comments consistent: blank text is dropped from the output, and the in-memory
' value is an empty string again once writing or reading has finished.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "ProblemPolicyAccount", "", "policy_id", "problempolicyaccount_id")> _
    <DataFieldMissing("policyimage_num", "added_date")> _
    Public Class ProblemPolicyAccount
        Inherits InsPolicyDetailTableObject

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Public Properties"

        <DataMember(EmitDefaultValue:=False, Name:="ProblemPolicyAccountId")> _
        <DataField("problempolicyaccount_id")> _
        Protected m_ProblemPolicyAccountId As IdValue

        Public Property ProblemPolicyAccountId() As IdValue
            Get
                ' Creating the IdValue on read assigns the field directly rather than through
                ' SetFieldValue, so a plain read never goes through the setter path.
                If (m_ProblemPolicyAccountId Is Nothing) Then m_ProblemPolicyAccountId = New IdValue
                Return m_ProblemPolicyAccountId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_ProblemPolicyAccountId, Value, "ProblemPolicyAccountId", True)
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="ProblemPolicyAccountReasonId")> _
        <DataField("problempolicyaccountreason_id")> _
        Protected m_ProblemPolicyAccountReasonId As IdValue

        Public Property ProblemPolicyAccountReasonId() As IdValue
            Get
                If (m_ProblemPolicyAccountReasonId Is Nothing) Then m_ProblemPolicyAccountReasonId = New IdValue
                Return m_ProblemPolicyAccountReasonId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_ProblemPolicyAccountReasonId, Value, "ProblemPolicyAccountReasonId", True)
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="IsProblemPolicy")> _
        <DataField("is_problem_policy")> _
        Protected m_IsProblemPolicy As Boolean

        ''' <summary>
        ''' With EmitDefaultValue:=False a False flag is left out of the serialized output; it reads
        ''' back as False because that is the Boolean default.
        ''' </summary>
        Public Property IsProblemPolicy() As Boolean
            Get
                Return m_IsProblemPolicy
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_IsProblemPolicy, Value, "IsProblemPolicy", True)
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="Comments")> _
        <DataField("comments")> _
        Protected m_Comments As String

        Public Property Comments() As String
            Get
                Return m_Comments
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Comments, Value, "Comments", True)
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="UsersId")> _
        <DataField("users_id")> _
        Protected m_UsersId As Integer

        ''' <summary>
        ''' A zero user id is likewise omitted when serialized and comes back as 0 on
        ''' deserialization.
        ''' </summary>
        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UsersId, Value, "UsersId", True)
            End Set
        End Property

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Whitespace-only text such as "   " becomes Nothing here, so EmitDefaultValue:=False
        ''' leaves the Comments member out of the output entirely.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' perform any updates needed before serializing
            If String.IsNullOrWhiteSpace(m_Comments) Then
                m_Comments = Nothing
            End If
        End Sub


        ''' <summary>
        ''' Runs after writing to undo the Nothing set above, so the live object again holds a
        ''' string; "   " therefore comes back as "" rather than its original spaces.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' perform any updates needed after serializing
            If m_Comments Is Nothing Then
                m_Comments = String.Empty
            End If
        End Sub


        ''' <summary>
        ''' An omitted Comments member deserializes as Nothing; mapping it to String.Empty gives the
        ''' same state OnSerializedMethod leaves behind.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' set things to proper value after deserialize
            If m_Comments Is Nothing Then
                m_Comments = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
