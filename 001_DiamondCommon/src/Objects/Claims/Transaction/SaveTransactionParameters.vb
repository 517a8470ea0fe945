' Collects the inputs for saving a claim transaction into one serializable parameter object. It
' holds policy, agency, claim, claimant, feature and transaction identifiers, payment flags, close
' reasons, a note, a save mode and attempt, the transaction data and type, and three collections
' of features and financials. Its setters assign fields directly, with no SetFieldValue call. The
' transaction data, the type and the three collections are created on first read, so callers can
' fill them without assigning them first. Serialization callbacks turn blank strings into Nothing
' before writing and into String.Empty after writing or reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Enums.Claims

Namespace Objects.Claims.Transaction
    ''' <summary>
    ''' Save Transaction Parameters to be used for claim API (SaveTransaction(Of T))
    ''' </summary>
    <DataContract(Name:="ClaimTransactionSaveTransactionParameter", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <KnownType(GetType(Feature.Feature))> _
    <KnownType(GetType(Financials))> _
    <Serializable()> _
    Partial Public Class SaveTransactionParameters

#Region "Constructor"
        ''' <summary>
        ''' Field initializers for SaveMode and SaveAttempt run on this path. A data-contract
        ''' deserializer skips both this constructor and those initializers.
        ''' </summary>
        Public Sub New()
        End Sub
#End Region

#Region "Enumerations"
        'Related to all the Lazy inside this class. DO NOT ALTER
        Public Enum LoadOrder
            ''' <summary>
            ''' The members have no explicit values, so they number from 0 in the order listed,
            ''' FeatureInfo 0 through Claimant 7. Inserting or moving a member renumbers every
            ''' member after it.
            ''' </summary>
            FeatureInfo            'Feature
            ClaimTransactionCategory 'TransactionData
            ClaimTransactionType 'TransactionType
            ClaimFeatureFinancials
            NewClaimFeatureFinancials
            ClaimFinancials
            FeatureFinancials
            Claimant
        End Enum
#End Region

#Region "Private Variables"
        ''' <summary>
        ''' Neither this field nor the next carries a DataMember. A data-contract round trip drops
        ''' them, and on the receiving side the getters below build fresh, empty instances.
        ''' </summary>
        Private m_ClaimTransactionData As TransactionData
        Private m_TransactionType As TransactionType

        ''' <summary>
        ''' This is the only field here with a DataField column mapping. It is Protected, like the
        ''' collection fields, while the other scalar fields are Private.
        ''' </summary>
        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        ' Save Transaction Specific
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Private m_PolicyImageNum As Integer

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer

        <DataMember(Name:="CompanyStateLOBId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLOBId As Integer

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer

        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        Private m_ClaimFeatureNum As Integer

        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> _
        Private m_ClaimTransactionNum As Integer

        ''' <summary>
        ''' Boolean flags also use EmitDefaultValue False. False is never written, a reader sees
        ''' False when the member is absent, and only True actually travels.
        ''' </summary>
        <DataMember(Name:="NewTransaction", EmitDefaultValue:=False)> _
        Private m_newTransaction As Boolean

        <DataMember(Name:="IsPayment", EmitDefaultValue:=False)> _
        Private m_IsPayment As Boolean

        <DataMember(Name:="IsIndemnityPayment", EmitDefaultValue:=False)> _
        Private m_IsIndemnityPayment As Boolean

        <DataMember(Name:="CheckItemId", EmitDefaultValue:=False)> _
        Private m_checkItemId As Integer

        <DataMember(Name:="Note", EmitDefaultValue:=False)> _
        Private m_Note As String

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Private m_VersionId As Integer

        <DataMember(Name:="ClaimFeatureCloseReasonId", EmitDefaultValue:=False)> _
        Private m_ClaimFeatureCloseReasonId As Integer

        <DataMember(Name:="ClaimCloseReasonId", EmitDefaultValue:=False)>
        Private m_ClaimCloseReasonId As Integer

        <DataMember(Name:="ClaimCloseReasonDscr", EmitDefaultValue:=False)>
        Private m_ClaimCloseReasonDscr As String

        ''' <summary>
        ''' Because EmitDefaultValue is False and deserialization skips initializers, an omitted
        ''' SaveMode comes back as the enum's zero value, not necessarily from this initializer.
        ''' </summary>
        <DataMember(Name:="SaveMode", EmitDefaultValue:=False)> _
        Private m_SaveMode As TransactionSaveMode = TransactionSaveMode.Save

        ''' <summary>
        ''' EmitDefaultValue True makes SaveAttempt appear in every serialized payload, whatever its
        ''' value.
        ''' </summary>
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=True)> _
        Private m_SaveAttempt As SaveAttempt = SaveAttempt.First
#End Region

#Region "Public Properties"
        Public Property ClaimTransactionData() As TransactionData
            Get
                ' The getter never returns Nothing. On first read it builds an empty
                ' TransactionData and calls its ResetIsChanged before handing it out, a step the
                ' TransactionType getter does not take.
                If m_ClaimTransactionData Is Nothing Then
                    m_ClaimTransactionData = New TransactionData()
                    m_ClaimTransactionData.ResetIsChanged()
                End If
                Return m_ClaimTransactionData
            End Get
            Set(ByVal value As TransactionData)
                ' Assigning Nothing is allowed; the next read then creates and resets a new
                ' instance.
                m_ClaimTransactionData = value
            End Set
        End Property

        ''' <summary>
        ''' Reading FeatureInfo before serializing replaces Nothing with an empty collection. That
        ''' empty collection is then written, whereas an unread Nothing field would have been
        ''' omitted by EmitDefaultValue False.
        ''' </summary>
        <DataMember(Name:="FeatureInfo", EmitDefaultValue:=False)>
        Protected m_FeatureInfo As InsCollection(Of Feature.Feature)
        Public Property FeatureInfo() As InsCollection(Of Feature.Feature)
            Get
                If m_FeatureInfo Is Nothing Then
                    m_FeatureInfo = New InsCollection(Of Feature.Feature)
                End If
                Return m_FeatureInfo
            End Get
            Set(ByVal value As InsCollection(Of Feature.Feature))
                m_FeatureInfo = value
            End Set
        End Property

        Public Property TransactionType() As TransactionType
            Get
                ' A new TransactionType is created here with no reset call, unlike the
                ' ClaimTransactionData getter.
                If m_TransactionType Is Nothing Then
                    m_TransactionType = New TransactionType()
                End If
                Return m_TransactionType
            End Get
            Set(ByVal value As TransactionType)
                m_TransactionType = value
            End Set
        End Property

        <DataMember(Name:="ClaimFeatureFinancials", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureFinancials As InsCollection(Of Financials)
        Public Property ClaimFeatureFinancials() As InsCollection(Of Financials)
            Get
                If m_ClaimFeatureFinancials Is Nothing Then
                    m_ClaimFeatureFinancials = New InsCollection(Of Financials)
                End If
                Return m_ClaimFeatureFinancials
            End Get
            Set(ByVal value As InsCollection(Of Financials))
                m_ClaimFeatureFinancials = value
            End Set
        End Property

        ''' <summary>
        ''' This uses the same lazy pattern as ClaimFeatureFinancials. Setting Nothing discards the
        ''' current list and the next read returns a new empty one, so a caller still holding the
        ''' old reference keeps editing a list this object no longer uses.
        ''' </summary>
        <DataMember(Name:="NewClaimFeatureFinancials", EmitDefaultValue:=False)>
        Protected m_NewClaimFeatureFinancials As InsCollection(Of Financials)
        Public Property NewClaimFeatureFinancials() As InsCollection(Of Financials)
            Get
                If m_NewClaimFeatureFinancials Is Nothing Then
                    m_NewClaimFeatureFinancials = New InsCollection(Of Financials)
                End If
                Return m_NewClaimFeatureFinancials
            End Get
            Set(ByVal value As InsCollection(Of Financials))
                m_NewClaimFeatureFinancials = value
            End Set
        End Property

        ''' <summary>
        ''' From here on the scalar properties are plain field pass-throughs with no checks, so any
        ''' Integer, including 0 and negatives, is stored as given. A 0 is left out when serialized.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property

        Public Property CompanyStateLOBId() As Integer
            Get
                Return m_CompanyStateLOBId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLOBId = value
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureNum = value
            End Set
        End Property

        Public Property ClaimTransactionNum() As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimTransactionNum = value
            End Set
        End Property

        Public Property NewTransaction() As Boolean
            Get
                Return m_newTransaction
            End Get
            Set(ByVal value As Boolean)
                m_newTransaction = value
            End Set
        End Property

        Public Property IsPayment() As Boolean
            Get
                Return m_IsPayment
            End Get
            Set(ByVal value As Boolean)
                m_IsPayment = value
            End Set
        End Property

        Public Property IsIndemnityPayment() As Boolean
            Get
                Return m_IsIndemnityPayment
            End Get
            Set(ByVal value As Boolean)
                m_IsIndemnityPayment = value
            End Set
        End Property

        Public Property CheckItemId() As Integer
            Get
                Return m_checkItemId
            End Get
            Set(ByVal value As Integer)
                m_checkItemId = value
            End Set
        End Property

        ''' <summary>
        ''' Returns Nothing on a newly constructed object until it is set. After any serialize or
        ''' deserialize pass it returns String.Empty instead, so both Nothing and "" must be read as
        ''' no note.
        ''' </summary>
        Public Property Note() As String
            Get
                Return m_Note
            End Get
            Set(ByVal value As String)
                m_Note = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property ClaimFeatureCloseReasonId() As Integer
            Get
                Return m_ClaimFeatureCloseReasonId
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureCloseReasonId = value
            End Set
        End Property

        Public Property ClaimCloseReasonId() As Integer
            Get
                Return m_ClaimCloseReasonId
            End Get
            Set(ByVal value As Integer)
                m_ClaimCloseReasonId = value
            End Set
        End Property

        ''' <summary>
        ''' This follows the same Nothing-versus-empty rule as Note: it is Nothing until set, then
        ''' String.Empty after any serialization pass if it was blank.
        ''' </summary>
        Public Property ClaimCloseReasonDscr() As String
            Get
                Return m_ClaimCloseReasonDscr
            End Get
            Set(ByVal value As String)
                m_ClaimCloseReasonDscr = value
            End Set
        End Property

        Public Property SaveMode As TransactionSaveMode
            Get
                Return m_SaveMode
            End Get
            Set(ByVal value As TransactionSaveMode)
                m_SaveMode = value
            End Set
        End Property

        Public Property SaveAttempt As SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set(ByVal value As SaveAttempt)
                m_SaveAttempt = value
            End Set
        End Property


#Region "Serializing Callbacks"
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank text, including whitespace only, is set to Nothing so that EmitDefaultValue
            ' False omits it. A note of "  " is therefore sent as no member at all.
            If [String].IsNullOrWhiteSpace(m_Note) Then m_Note = Nothing
            If [String].IsNullOrWhiteSpace(m_ClaimCloseReasonDscr) Then m_ClaimCloseReasonDscr = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores String.Empty after writing so the object does not keep Nothing.
            ' Whitespace-only text cleared by the step above is not brought back.
            If m_Note Is Nothing Then m_Note = String.Empty
            If m_ClaimCloseReasonDscr Is Nothing Then m_ClaimCloseReasonDscr = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Absent members arrive as Nothing. Both strings are set to String.Empty, so code
            ' running after deserialization never sees Nothing in either of them.
            If m_Note Is Nothing Then m_Note = String.Empty
            If m_ClaimCloseReasonDscr Is Nothing Then m_ClaimCloseReasonDscr = String.Empty
        End Sub
#End Region

#End Region

    End Class
End Namespace
