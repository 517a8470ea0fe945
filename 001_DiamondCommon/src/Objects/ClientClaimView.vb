' ClientClaimView is a flat record of one claim for a client: policy id and policy text, claim
' control id and status, loss date, claim number and description. Getters return their fields
' directly, and setters pass the value and property name to the inherited SetFieldValue. The
' serialization callbacks change the three strings and the loss date from blank to Nothing before
' writing, and reverse that after writing and after reading.
#Region " Option Statements "

Option Explicit On
Option Infer Off
Option Strict On

#End Region

#Region " Imports "

Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

#End Region

Namespace Objects

    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class ClientClaimView

        Inherits InsObject

#Region " Public Properties "

        ''' <summary>
        ''' For Integer members with EmitDefaultValue False, a value of 0 is left out of the output,
        ''' and a reader sees 0 either way.
        ''' </summary>
        <DataField("client_id")> _
        <DataMember(Name:="ClientID", EmitDefaultValue:=False)> _
        Private m_ClientID As Integer
        Public Property ClientID() As Integer
            Get
                Return m_ClientID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClientID, Value, "ClientID", True)
            End Set
        End Property

        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property

        ''' <summary>
        ''' The initializer gives new instances an empty string. Deserialized instances get the
        ''' empty string from OnDeserializedMethod instead, because an omitted member leaves the
        ''' field Nothing.
        ''' </summary>
        <DataField("policy")> _
        <DataMember(Name:="Policy", EmitDefaultValue:=False)> _
        Private m_Policy As String = String.Empty
        Public Property Policy() As String
            Get
                Return m_Policy
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Policy, Value, "Policy", True)
            End Set
        End Property

        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlID", EmitDefaultValue:=False)> _
        Private m_ClaimControlID As Integer
        Public Property ClaimControlID() As Integer
            Get
                Return m_ClaimControlID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimControlID, Value, "ClaimControlID", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the strings, this field has no initializer. Its blank handling goes through
        ''' InsDateTime's IsEmpty, SetToNothing, IsNothing and SetToEmpty members in the callbacks.
        ''' </summary>
        <DataField("loss_date")> _
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)> _
        Private m_LossDate As InsDateTime
        Public Property LossDate() As InsDateTime
            Get
                Return m_LossDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_LossDate, Value, "LossDate", True)
            End Set
        End Property

        <DataField("claim_number")> _
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
        Private m_ClaimNumber As String = String.Empty
        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ClaimNumber, Value, "ClaimNumber", True)
            End Set
        End Property

        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Private m_Description As String = String.Empty
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property

        <DataField("claimcontrolstatus_id")> _
        <DataMember(Name:="ClaimControlStatusID", EmitDefaultValue:=False)> _
        Private m_ClaimControlStatusID As Integer
        Public Property ClaimControlStatusID() As Integer
            Get
                Return m_ClaimControlStatusID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimControlStatusID, Value, "ClaimControlStatusID", True)
            End Set
        End Property

#End Region

#Region " Methods "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Empty or whitespace-only text, such as a policy of one space, is set to Nothing, so
            ' the member is omitted from the output.
            If String.IsNullOrWhiteSpace(m_Policy) Then m_Policy = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            ' An empty loss date is put into its nothing state so it is omitted like the strings.
            If m_LossDate.IsEmpty Then m_LossDate.SetToNothing()
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores empty strings after writing, so callers never see Nothing here. Original
            ' whitespace-only text is not kept.
            If m_Policy Is Nothing Then m_Policy = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members missing from the payload arrive as Nothing. These lines give them the same
            ' empty values that a newly constructed view has.
            If m_Policy Is Nothing Then m_Policy = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()
        End Sub
#End Region

    End Class

End Namespace
