' Describes one claim feature node of the detail tree: the claimant and feature numbers that
' identify it, its status and flags, adjuster names, financial totals, the subrogation potential
' type and the transaction items beneath it. Transactions, Financials and
' PreviouslySelectedTransactions are created empty on first read, so callers get an object or
' array instead of Nothing. The serialization callbacks keep Description non-null in memory but
' drop blank descriptions from the serialized output.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Transaction
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Attributes

#End Region

Namespace Objects.Claims.ClaimControl

    <Serializable()> _
    <DataContract()> _
    <KnownType(GetType(DetailTreeTransactionItem))> _
    Partial Public Class DetailTreeFeatureItem : Inherits InsObject
#Region " Member Variables "
        ''' <summary>
        ''' Claimant and feature numbers together locate this feature; the transaction item class
        ''' carries the same two numbers under the same DataField names.
        ''' </summary>
        <DataField("claimant_num")> _
        <DataMember([EmitDefaultValue]:=False, Name:="ClaimantNum")> _
        Protected m_ClaimantNum As Integer

        <DataField("claimfeature_num")> _
        <DataMember([EmitDefaultValue]:=False, Name:="FeatureNum")> _
        Protected m_FeatureNum As Integer

        <DataField("dscr")> _
        <DataMember([EmitDefaultValue]:=False, Name:="Description")> _
        Protected m_Description As String

        <DataField("claimfeaturestatus_id")> _
        <DataMember([EmitDefaultValue]:=False, Name:="Status")> _
        Protected m_Status As ClaimControlStatus

        ''' <summary>
        ''' The serialized member name here is is_represented, unlike the Pascal-case names of the
        ''' other members, and the IsRepresented setter passes that same name to SetFieldValue.
        ''' </summary>
        <DataField("is_represented")> _
        <DataMember([EmitDefaultValue]:=False, Name:="is_represented")> _
        Protected m_IsRepresented As Boolean

        <DataField("is_scheduledpayment_default", True)> _
        <DataMember([EmitDefaultValue]:=False, Name:="IsScheduledPaymentDefault")> _
        Protected m_IsScheduledPaymentDefault As Boolean

        <DataField("record_only")> _
        <DataMember([EmitDefaultValue]:=False, Name:="RecordOnly")> _
        Protected m_RecordOnly As Boolean

        <DataField("in_suit")> _
        <DataMember([EmitDefaultValue]:=False, Name:="InSuit")> _
        Protected m_InSuit As Boolean

        ''' <summary>
        ''' AccessRestricted, Financials, PreviouslySelectedTransactions and Transactions carry only
        ''' a DataMember attribute and no DataField attribute.
        ''' </summary>
        <DataMember([EmitDefaultValue]:=False, Name:="AccessRestricted")> _
        Protected m_AccessRestricted As Boolean

        <DataMember([EmitDefaultValue]:=False, Name:="Financials")> _
        Protected m_Financials As Financials

        <DataField("inside_adjuster", True)> _
        <DataMember([EmitDefaultValue]:=False, Name:="InsideAdjusterName")> _
        Protected m_InsideAdjusterName As String

        <DataField("outside_adjuster", True)> _
        <DataMember([EmitDefaultValue]:=False, Name:="OutsideAdjusterName")> _
        Protected m_OutsideAdjusterName As String

        <DataMember([EmitDefaultValue]:=False, Name:="PreviouslySelectedTransactions")> _
        Protected m_PreviouslySelectedTransactions As String()

        <DataField("claimsubropotentialtype_id")> _
        <DataMember([EmitDefaultValue]:=False, Name:="ClaimSubroPotentialType")> _
        Protected m_ClaimSubroPotentialType As Integer

#End Region
#Region " Constructor "
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Takes the identity, the description and the transaction collection; the collection
        ''' reference is stored as given, so changes made through either reference are seen by both.
        ''' </summary>
        Public Sub New(claimantNum As Integer, featureNum As Integer, description As String, Transactions As InsCollection(Of DetailTreeTransactionItem))
            m_ClaimantNum = claimantNum
            m_FeatureNum = featureNum
            m_Description = description
            m_Transactions = Transactions
            m_Status = Status
            m_RecordOnly = RecordOnly
            m_IsRepresented = IsRepresented
        End Sub
#End Region
#Region " Public Interface "
        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property FeatureNum As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(value As Integer)
                m_FeatureNum = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                m_Description = value
            End Set
        End Property

        Public Property Status As ClaimControlStatus
            Get
                Return m_Status
            End Get
            Set(value As ClaimControlStatus)
                m_Status = value
            End Set
        End Property

        Public Property IsRepresented As Boolean
            Get
                Return m_IsRepresented
            End Get
            Set(value As Boolean)
                ' Unlike most setters in this class, this one goes through the base class's
                ' SetFieldValue with an extra True argument instead of writing the field directly.
                SetFieldValue(m_IsRepresented, value, "is_represented", True)
            End Set
        End Property

        Public Property IsScheduledPaymentDefault As Boolean
            Get
                Return m_IsScheduledPaymentDefault
            End Get
            Set(value As Boolean)
                m_IsScheduledPaymentDefault = value
            End Set
        End Property

        Public Property RecordOnly As Boolean
            Get
                Return m_RecordOnly
            End Get
            Set(value As Boolean)
                m_RecordOnly = value
            End Set
        End Property

        Public Property InSuit As Boolean
            Get
                Return m_InSuit
            End Get
            Set(value As Boolean)
                m_InSuit = value
            End Set
        End Property

        ''' <summary>
        ''' Declared beside its property rather than with the other fields; under
        ''' EmitDefaultValue:=False a Nothing collection is left out of the output, while the getter
        ''' turns Nothing into an empty collection.
        ''' </summary>
        <DataMember(Name:="Transactions", EmitDefaultValue:=False)>
        Protected m_Transactions As InsCollection(Of DetailTreeTransactionItem)
        ''' <summary>
        ''' Reading creates and stores an empty collection when none exists, so items added through
        ''' the getter stay on this object.
        ''' </summary>
        Public Property Transactions As InsCollection(Of DetailTreeTransactionItem)
            Get
                If m_Transactions Is Nothing Then
                    m_Transactions = New InsCollection(Of DetailTreeTransactionItem)
                End If
                Return m_Transactions
            End Get
            Set(value As InsCollection(Of DetailTreeTransactionItem))
                m_Transactions = value
            End Set
        End Property

        Public Property AccessRestricted As Boolean
            Get
                Return m_AccessRestricted
            End Get
            Set(value As Boolean)
                m_AccessRestricted = value
            End Set
        End Property

        ''' <summary>
        ''' Like Transactions, this returns a stored new Financials when none is set; assigning
        ''' Nothing is undone by the next read.
        ''' </summary>
        Public Property Financials As Financials
            Get
                If m_Financials Is Nothing Then
                    m_Financials = New Financials()
                End If
                Return m_Financials
            End Get
            Set(value As Financials)
                m_Financials = value
            End Set
        End Property

        Public Property InsideAdjusterName As String
            Get
                Return m_InsideAdjusterName
            End Get
            Set(value As String)
                m_InsideAdjusterName = value
            End Set
        End Property

        Public Property OutsideAdjusterName As String
            Get
                Return m_OutsideAdjusterName
            End Get
            Set(value As String)
                m_OutsideAdjusterName = value
            End Set
        End Property

        ''' <summary>
        ''' Falls back to a zero-length array rather than Nothing, so callers can loop over the
        ''' result without a null check.
        ''' </summary>
        Public Property PreviouslySelectedTransactions As String()
            Get
                If m_PreviouslySelectedTransactions Is Nothing Then
                    ' New String(-1) {} declares an upper bound of -1, which gives Length 0; the
                    ' empty array is stored, so later reads return the same instance.
                    m_PreviouslySelectedTransactions = New String(-1) {}
                End If
                Return m_PreviouslySelectedTransactions
            End Get
            Set(value As String())

                m_PreviouslySelectedTransactions = value
            End Set
        End Property

        Public Property ClaimSubroPotentialType As Integer
            Get
                Return m_ClaimSubroPotentialType
            End Get
            Set(value As Integer)
                m_ClaimSubroPotentialType = value
            End Set
        End Property


        ''' <summary>
        ''' Before writing, a blank description (Nothing, empty or only whitespace) becomes Nothing,
        ''' so the member is omitted under EmitDefaultValue:=False.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        ''' <summary>
        ''' After writing, Nothing goes back to an empty string, so a description of "  " comes out
        ''' of a serialize call as "".
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' An omitted Description stays Nothing after deserialization because the constructor is
        ''' not run; this restores the empty-string rule.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub
#End Region
    End Class
End Namespace
