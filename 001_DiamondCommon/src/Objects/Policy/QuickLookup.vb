' Extends the common QuickLookup with a policy image's identifiers, term and transaction dates,
' viewable and archived flags, and transaction descriptors. Each is exposed as a property whose
' setter passes the value and its wire name to the inherited SetFieldValue. Three serialization
' hooks handle the same three strings and four dates. Before writing, blank strings become Nothing
' and empty dates are marked with SetToNothing. After writing and after reading, strings return to
' String.Empty and dates to SetToEmpty, so the live object keeps empty values rather than Nothing.
' Option Strict On rules out implicit narrowing conversions throughout.
#Region " Option Statements "

Option Explicit On
Option Strict On

#End Region

#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#End Region

Namespace Objects.Policy

#Region " QuickLookup Class "

    ''' <summary>
    ''' Carries no DataTable attribute, unlike the other policy classes here. It shares its class
    ''' name with its base type in Diamond.Common.Objects, so the Inherits clause needs the full
    ''' name to avoid naming itself.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class QuickLookup
        Inherits Diamond.Common.Objects.QuickLookup

#Region " Field Members "

        ' Effective date of the policy image
        <DataField("eff_date")>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime

        ' Expiration date of the policy image
        <DataField("exp_date")>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Protected m_ExpirationDate As InsDateTime

        ' Unique identifier for a policy image.
        <DataField("policyimage_num")>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Integer

        ' Identifies the policy and all renewal images as viewable or non-viewable.
        <DataField("viewable")>
        <DataMember(Name:="Viewable", EmitDefaultValue:=False)>
        Protected m_Viewable As Boolean

        'The unique policy id used to join the policy image and policy tables.
        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' Has a DataMember but no DataField, so it travels in serialized data without a storage
        ''' name. With EmitDefaultValue False a False value is omitted and reads back as False, so
        ''' nothing is lost.
        ''' </summary>
        <DataMember(Name:="Archived", EmitDefaultValue:=False)>
        Protected m_Archived As Boolean

        ''' <summary>
        ''' Like the two other strings below, starts as String.Empty and is covered by the
        ''' serialization hooks, which stop it from being left as Nothing after a write or a read.
        ''' </summary>
        <DataField("current_policy")>
        <DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)>
        Protected m_CurrentPolicy As String = String.Empty

        <DataField("original_transaction")>
        <DataMember(Name:="OriginalTransaction", EmitDefaultValue:=False)>
        Protected m_OriginalTransaction As String = String.Empty

        ''' <summary>
        ''' The transaction effective and expiration dates sit beside the image's own EffectiveDate
        ''' and ExpirationDate, and the serialization hooks treat all four the same way.
        ''' </summary>
        <DataField("teff_date")>
        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)>
        Protected m_TransactionEffectiveDate As InsDateTime

        <DataField("texp_date")>
        <DataMember(Name:="TransactionExpirationDate", EmitDefaultValue:=False)>
        Protected m_TransactionExpirationDate As InsDateTime

        <DataField("last_transaction")>
        <DataMember(Name:="LastTransaction", EmitDefaultValue:=False)>
        Protected m_LastTransaction As String = String.Empty

        ''' <summary>
        ''' An id of 0 is omitted when written and reads back as 0.
        ''' </summary>
        <DataField("transtype_id")>
        <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)>
        Protected m_TransactionTypeId As Integer


#End Region

#Region " Public Properties "

        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate")
            End Set
        End Property

        Public Property ExpirationDate() As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate")
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum")
            End Set
        End Property

        Public Property Viewable() As Boolean
            Get
                Return m_Viewable
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Viewable, value, "Viewable")
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId")
            End Set
        End Property

        ''' <summary>
        ''' Goes through SetFieldValue under the name Archived even though no storage name is
        ''' declared for the field.
        ''' </summary>
        Public Property Archived() As Boolean
            Get
                Return m_Archived
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Archived, value, "Archived")
            End Set
        End Property

        Public Property CurrentPolicy As String
            Get
                Return m_CurrentPolicy
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CurrentPolicy, value, "CurrentPolicy")
            End Set
        End Property


        Public Property OriginalTransaction As String
            Get
                Return m_OriginalTransaction
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_OriginalTransaction, value, "OriginalTransaction")
            End Set
        End Property

        Public Property TransactionEffectiveDate() As InsDateTime
            Get
                Return m_TransactionEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_TransactionEffectiveDate, value, "TransactionEffectiveDate")
            End Set
        End Property

        Public Property TransactionExpirationDate() As InsDateTime
            Get
                Return m_TransactionExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_TransactionExpirationDate, value, "TransactionExpirationDate")
            End Set
        End Property

        Public Property LastTransaction As String
            Get
                Return m_LastTransaction
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LastTransaction, value, "LastTransaction")
            End Set
        End Property

        Public Property TransactionTypeId() As Integer
            Get
                Return m_TransactionTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TransactionTypeId, value, "TransactionTypeId")
            End Set
        End Property


#End Region

#Region " Serialization Events "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Whitespace-only text counts as blank. A CurrentPolicy of two spaces becomes Nothing
            ' and, with EmitDefaultValue False, is left out of the output entirely.
            If String.IsNullOrWhiteSpace(m_CurrentPolicy) Then m_CurrentPolicy = Nothing
            If String.IsNullOrWhiteSpace(m_OriginalTransaction) Then m_OriginalTransaction = Nothing
            If String.IsNullOrWhiteSpace(m_LastTransaction) Then m_LastTransaction = Nothing
            ' Each empty date is marked through SetToNothing before writing, and the matching
            ' IsNothing checks in the later hooks undo this.
            If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing()
            If m_ExpirationDate.IsEmpty Then m_ExpirationDate.SetToNothing()
            If m_TransactionEffectiveDate.IsEmpty Then m_TransactionEffectiveDate.SetToNothing()
            If m_TransactionExpirationDate.IsEmpty Then m_TransactionExpirationDate.SetToNothing()
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restores the live object after writing, so a string that was blank before
            ' serializing is String.Empty afterwards, never Nothing. The two spaces in the earlier
            ' example do not come back.
            If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
            If m_OriginalTransaction Is Nothing Then m_OriginalTransaction = String.Empty
            If m_LastTransaction Is Nothing Then m_LastTransaction = String.Empty
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
            If m_TransactionEffectiveDate.IsNothing Then m_TransactionEffectiveDate.SetToEmpty()
            If m_TransactionExpirationDate.IsNothing Then m_TransactionExpirationDate.SetToEmpty()
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Members omitted from the data read in stay Nothing, because data contract
            ' deserialization does not run the String.Empty initializers on the fields, so each
            ' one is reset here.
            If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
            If m_OriginalTransaction Is Nothing Then m_OriginalTransaction = String.Empty
            If m_LastTransaction Is Nothing Then m_LastTransaction = String.Empty
            ' Dates that arrive with IsNothing true are moved back to the empty state the live
            ' object uses.
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
            If m_TransactionEffectiveDate.IsNothing Then m_TransactionEffectiveDate.SetToEmpty()
            If m_TransactionExpirationDate.IsNothing Then m_TransactionExpirationDate.SetToEmpty()
        End Sub

#End Region

    End Class


#End Region

End Namespace
