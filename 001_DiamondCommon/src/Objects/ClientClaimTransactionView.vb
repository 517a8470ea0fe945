' ClientClaimTransactionView is a flat record that joins a client's claim with one of its
' transactions: policy, claim number, descriptions, category and type ids, check date and number,
' amount, user, effective date and login name. Each getter returns its backing field directly, and
' each setter passes the new value and the property name to the inherited SetFieldValue. String
' fields start as empty strings. Three serialization callbacks change blank strings and empty
' dates to Nothing before writing so they are omitted, then change them back after writing and
' after reading.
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
    Public Class ClientClaimTransactionView

        Inherits InsObject

#Region " Public Properties "

        ''' <summary>
        ''' EmitDefaultValue False on this field and on the other Integer and Decimal members means
        ''' a value of 0 is left out of the output. A reader still sees 0, because a missing member
        ''' keeps the type default.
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
        ''' The String.Empty initializer covers only instances built with New. For deserialized
        ''' instances, OnDeserializedMethod supplies the same empty default, because an omitted
        ''' member leaves the field Nothing.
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

        <DataField("claimtransactioncategory_id")> _
        <DataMember(Name:="ClaimTransactionCategoryID", EmitDefaultValue:=False)> _
        Private m_ClaimTransactionCategoryID As Integer
        Public Property ClaimTransactionCategoryID() As Integer
            Get
                Return m_ClaimTransactionCategoryID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimTransactionCategoryID, Value, "ClaimTransactionCategoryID", True)
            End Set
        End Property

        <DataField("claimtransactiontype_id")> _
        <DataMember(Name:="ClaimTransactionTypeID", EmitDefaultValue:=False)> _
        Private m_ClaimTransactionTypeID As Integer
        Public Property ClaimTransactionTypeID() As Integer
            Get
                Return m_ClaimTransactionTypeID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimTransactionTypeID, Value, "ClaimTransactionTypeID", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the string fields, this has no initializer. Its blank state is handled in the
        ''' callbacks through InsDateTime's own IsEmpty, SetToNothing, IsNothing and SetToEmpty
        ''' members.
        ''' </summary>
        <DataField("check_date")> _
        <DataMember(Name:="CheckDate", EmitDefaultValue:=False)> _
        Private m_CheckDate As InsDateTime
        Public Property CheckDate() As InsDateTime
            Get
                Return m_CheckDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_CheckDate, Value, "CheckDate", True)
            End Set
        End Property

        <DataField("check_number")> _
        <DataMember(Name:="CheckNumber", EmitDefaultValue:=False)> _
        Private m_CheckNumber As String = String.Empty
        Public Property CheckNumber() As String
            Get
                Return m_CheckNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CheckNumber, Value, "CheckNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' An amount of 0 is not written at all when serialized, so a zero amount and an absent one
        ''' look the same to a reader.
        ''' </summary>
        <DataField("amount")> _
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Private m_Amount As Decimal
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_Amount, Value, "Amount", True)
            End Set
        End Property

        <DataField("users_id")> _
        <DataMember(Name:="UserID", EmitDefaultValue:=False)> _
        Private m_UserID As Integer
        Public Property UserID() As Integer
            Get
                Return m_UserID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UserID, Value, "UserID", True)
            End Set
        End Property

        <DataField("eff_date")> _
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Private m_EffectiveDate As InsDateTime
        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_EffectiveDate, Value, "EffectiveDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Maps the second description column, dscr2. The callbacks normalize it exactly like
        ''' Description.
        ''' </summary>
        <DataField("dscr2")> _
        <DataMember(Name:="Description2", EmitDefaultValue:=False)> _
        Private m_Description2 As String = String.Empty
        Public Property Description2() As String
            Get
                Return m_Description2
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Description2, Value, "Description2", True)
            End Set
        End Property

        <DataField("login_name")> _
        <DataMember(Name:="LoginName", EmitDefaultValue:=False)> _
        Private m_LoginName As String = String.Empty
        Public Property LoginName() As String
            Get
                Return m_LoginName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_LoginName, Value, "LoginName", True)
            End Set
        End Property

#End Region

#Region " Methods "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Empty or whitespace-only text, for example a claim number of two spaces, becomes
            ' Nothing here. With EmitDefaultValue False, the member is then dropped from the
            ' serialized output.
            If String.IsNullOrWhiteSpace(m_Policy) Then m_Policy = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_CheckNumber) Then m_CheckNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Description2) Then m_Description2 = Nothing
            If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
            ' The two dates follow the same idea through InsDateTime: an empty value is switched
            ' to its nothing state before writing, so it is omitted as well.
            If m_CheckDate.IsEmpty Then m_CheckDate.SetToNothing()
            If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing()
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Undoes the pre-write step so the live object again holds empty strings. Text that
            ' was only whitespace comes back as an empty string, not its original value.
            If m_Policy Is Nothing Then m_Policy = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
            If m_Description2 Is Nothing Then m_Description2 = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            ' Moves the dates from their nothing state back to empty, mirroring the pre-write step
            ' so the object looks as it did before serialization.
            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An omitted member deserializes as Nothing, and field initializers do not run for
            ' deserialized instances. These lines give readers the same empty strings that a newly
            ' constructed view starts with.
            If m_Policy Is Nothing Then m_Policy = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
            If m_Description2 Is Nothing Then m_Description2 = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            ' Dates that arrive in the nothing state are set to empty, so a deserialized view
            ' matches one built in memory.
            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
        End Sub
#End Region

    End Class

End Namespace
