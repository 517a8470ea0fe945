' Summarizes a policy's history list and hands back filtered views of it. The list constructor
' walks every History item once, tallies items by policy status code and by transaction type into
' Has/Count field pairs, and then keeps the list as CoreItems. The read-only properties expose
' those tallies. The default indexer re-walks CoreItems with six show flags, applying the same
' status buckets plus a renewal-underwriting bucket and a cancellation-correction override, and
' builds a new collection. All fields are data members, so the tallies and the kept list cross the
' wire with the object instead of being recomputed.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace PolicyService

    ''' <summary>
    ''' KnownType registers History with the data contract serializer for the items of CoreItems.
    ''' </summary>
    <Serializable()> _
    <DataContract()> _
    <KnownType(GetType(Diamond.Common.Objects.Policy.History))> _
    Public NotInheritable Class PolicyHistoryFilter

        ' The domain layer is NOT to set these flags
        ' Defaulted to false - ok for the domain, but in the client, we need to bind, so we need to return a default instance.
        <DataMember(Name:="HasArchivedQuotes", EmitDefaultValue:=False)> _
        Private m_HasArchivedQuotes As Boolean

        ''' <summary>
        ''' Each count shares its bucket with the Has flag above it. With EmitDefaultValue False, a
        ''' zero count or a False flag is left out of the message and reads back as the default.
        ''' </summary>
        <DataMember(Name:="ArchivedQuoteCount", EmitDefaultValue:=False)> _
        Private m_ArchivedQuoteCount As Integer

        <DataMember(Name:="HasOutOfSequenceActivity", EmitDefaultValue:=False)> _
        Private m_HasOutOfSequenceActivity As Boolean

        <DataMember(Name:="OutOfSequenceActivityCount", EmitDefaultValue:=False)> _
        Private m_OutOfSequenceActivityCount As Integer

        <DataMember(Name:="HasQuotes", EmitDefaultValue:=False)> _
        Private m_HasQuotes As Boolean

        <DataMember(Name:="QuoteCount", EmitDefaultValue:=False)> _
        Private m_QuoteCount As Integer

        <DataMember(Name:="HasRatingAuditActivity", EmitDefaultValue:=False)> _
        Private m_HasRatingAuditActivity As Boolean

        <DataMember(Name:="RatingAuditActivityCount", EmitDefaultValue:=False)> _
        Private m_RatingAuditActivityCount As Integer

        <DataMember(Name:="HasAuditActivity", EmitDefaultValue:=False)> _
        Private m_HasAuditActivity As Boolean

        <DataMember(Name:="AuditActivityCount", EmitDefaultValue:=False)> _
        Private m_AuditActivityCount As Integer

        ''' <summary>
        ''' This is the only tally without a matching Has flag. It counts Cancel transactions whose
        ''' reason is CancellationCorrection.
        ''' </summary>
        <DataMember(Name:="CancellationCorrectionReinstatementCount", EmitDefaultValue:=False)> _
        Private m_CancellationCorrectionReinstatementCount As Integer


        ''' <summary>
        ''' Holds the list the tallies were taken from. The indexer filters this list on every read
        ''' and never changes it.
        ''' </summary>
        <DataMember(Name:="CoreItems", EmitDefaultValue:=False)> _
        Private m_CoreItems As InsCollection(Of Diamond.Common.Objects.Policy.History)

#Region "Constructors"

        ''' <summary>
        ''' Leaves every tally at zero or False and CoreItems at Nothing. The indexer must not be
        ''' read on such an instance unless deserialization has filled CoreItems.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' historyItems must not be Nothing, because Initialize enumerates it directly.
        ''' </summary>
        Public Sub New(ByVal items As InsCollection(Of Diamond.Common.Objects.Policy.History))
            Me.Initialize(items)
        End Sub

        ''' <summary>
        ''' Each item is tested by two independent Select Case blocks, so one item can add to a
        ''' status bucket and a transaction bucket at the same time. For example, items with
        ''' statuses Quote, Quote and Page2PageArchived, where the last also has TransType
        ''' AuditBilling, give QuoteCount 2, ArchivedQuoteCount 1 and AuditActivityCount 1, with the
        ''' matching Has flags set to True.
        ''' </summary>
        Private Sub Initialize(ByVal historyItems As InsCollection(Of Diamond.Common.Objects.Policy.History))

            'Initialize values
            Me.m_HasArchivedQuotes = False
            Me.m_ArchivedQuoteCount = 0
            Me.m_HasOutOfSequenceActivity = False
            Me.m_OutOfSequenceActivityCount = 0
            Me.m_HasQuotes = False
            Me.m_QuoteCount = 0
            Me.m_HasRatingAuditActivity = False
            Me.m_RatingAuditActivityCount = 0
            Me.m_HasAuditActivity = False
            Me.m_AuditActivityCount = 0

            'Fill view model with initialized/default values
            For Each item As Objects.Policy.History In historyItems

                ' A status code not listed here adds to no tally. RLIUnderWriteUpDown, which the
                ' indexer filters on, is one of those unlisted codes.
                Select Case item.PolicyStatusCodeId
                    Case Enums.PolicyStatusCode.Page2PageArchived
                        Me.m_HasArchivedQuotes = True
                        Me.m_ArchivedQuoteCount += 1

                    ' Three distinct status codes feed the single out-of-sequence bucket, so its
                    ' count is their combined total.
                    Case Enums.PolicyStatusCode.IssuedOutOfSequence, Enums.PolicyStatusCode.IssuedPostCancelActivity, Enums.PolicyStatusCode.PostRenewActivity
                        Me.m_HasOutOfSequenceActivity = True
                        Me.m_OutOfSequenceActivityCount += 1

                    Case Enums.PolicyStatusCode.Quote
                        Me.m_HasQuotes = True
                        Me.m_QuoteCount += 1

                    Case Enums.PolicyStatusCode.AuditedIssueRateMachine
                        Me.m_HasRatingAuditActivity = True
                        Me.m_RatingAuditActivityCount += 1
                End Select

                Select Case item.TransTypeId
                    Case Enums.TransType.AuditBilling
                        Me.m_HasAuditActivity = True
                        Me.m_AuditActivityCount += 1

                    Case Enums.TransType.Cancel
                        ' Only a Cancel transaction with the CancellationCorrection reason is
                        ' counted; other cancel reasons add nothing.
                        If (item.TransactionReasonId = Enums.BaseTransReason.CancellationCorrection) Then
                            Me.m_CancellationCorrectionReinstatementCount += 1
                        End If
                End Select

            Next

            'Initialize core items
            Me.m_CoreItems = historyItems

        End Sub

#End Region

        '** Public Properties
#Region "Public Properties"

        ''' <summary>
        ''' Each property returns the tally fixed at construction or deserialization. Nothing
        ''' recomputes it if the underlying list later changes.
        ''' </summary>
        Public ReadOnly Property HasArchivedQuotes() As Boolean
            Get
                Return Me.m_HasArchivedQuotes
            End Get
        End Property

        Public ReadOnly Property ArchivedQuoteCount() As Integer
            Get
                Return Me.m_ArchivedQuoteCount
            End Get
        End Property

        Public ReadOnly Property HasOutOfSequenceActivity() As Boolean
            Get
                Return Me.m_HasOutOfSequenceActivity
            End Get
        End Property

        Public ReadOnly Property OutOfSequenceActivityCount() As Integer
            Get
                Return Me.m_OutOfSequenceActivityCount
            End Get
        End Property

        Public ReadOnly Property HasQuotes() As Boolean
            Get
                Return Me.m_HasQuotes
            End Get
        End Property

        Public ReadOnly Property QuoteCount() As Integer
            Get
                Return Me.m_QuoteCount
            End Get
        End Property

        Public ReadOnly Property HasRatingAuditActivity() As Boolean
            Get
                Return Me.m_HasRatingAuditActivity
            End Get
        End Property

        Public ReadOnly Property RatingAuditActivityCount() As Integer
            Get
                Return Me.m_RatingAuditActivityCount
            End Get
        End Property

        Public ReadOnly Property HasAuditActivity() As Boolean
            Get
                Return Me.m_HasAuditActivity
            End Get
        End Property

        Public ReadOnly Property AuditActivityCount() As Integer
            Get
                Return Me.m_AuditActivityCount
            End Get
        End Property

        Public ReadOnly Property CancellationCorrectionReinstatementCount() As Integer
            Get
                Return Me.m_CancellationCorrectionReinstatementCount
            End Get
        End Property

        ''' <summary>
        ''' Callers use this default indexer as filter(showArchived, showActive, ...) and get a
        ''' fresh collection back; CoreItems must already be set. An item is kept unless its status
        ''' falls in a bucket whose flag is False. The cancellation-correction test runs last and
        ''' replaces that decision outright. For example, a Cancel item with reason
        ''' CancellationCorrection and status Quote, read with showActiveQuotes False and
        ''' showCancellationCorrectionReinstatementImages True, is kept.
        ''' </summary>
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
        Default Public ReadOnly Property Items(ByVal showArchivedQuotes As Boolean, ByVal showActiveQuotes As Boolean, ByVal showOutOfSequenceActivity As Boolean, ByVal showAuditRatingImages As Boolean, ByVal showRenewalUnderwritingImages As Boolean, ByVal showCancellationCorrectionReinstatementImages As Boolean) As InsCollection(Of Diamond.Common.Objects.Policy.History)
            Get
                ' The collection is created lazily on the first kept item. The check after the
                ' loop turns a no-match result into an empty collection, so callers never get
                ' Nothing.
                Dim filteredItems As InsCollection(Of Diamond.Common.Objects.Policy.History) = Nothing
                Dim show As Boolean

                For Each item As Diamond.Common.Objects.Policy.History In Me.CoreItems
                    ' show is reset for each item so that one item's exclusion does not carry over
                    ' to the next.
                    show = True

                    Select Case item.PolicyStatusCodeId
                        Case Enums.PolicyStatusCode.Page2PageArchived
                            If (Not showArchivedQuotes) Then
                                show = False
                            End If
                        Case Enums.PolicyStatusCode.IssuedOutOfSequence, Enums.PolicyStatusCode.IssuedPostCancelActivity, Enums.PolicyStatusCode.PostRenewActivity
                            If (Not showOutOfSequenceActivity) Then
                                show = False
                            End If
                        Case Enums.PolicyStatusCode.Quote
                            If (Not showActiveQuotes) Then
                                show = False
                            End If
                        Case Enums.PolicyStatusCode.AuditedIssueRateMachine
                            If (Not showAuditRatingImages) Then
                                show = False
                            End If
                        ' This bucket is filtered here but has no tally in Initialize.
                        Case Enums.PolicyStatusCode.RLIUnderWriteUpDown
                            If (Not showRenewalUnderwritingImages) Then
                                show = False
                            End If
                    End Select

                    ' This check runs after the status filter and assigns show directly. For
                    ' cancellation corrections it can therefore hide an item the status filter
                    ' kept, or show one the status filter hid.
                    Select Case item.TransTypeId
                        Case Enums.TransType.Cancel
                            If item.TransactionReasonId = Enums.BaseTransReason.CancellationCorrection Then
                                show = showCancellationCorrectionReinstatementImages
                            End If
                        Case Else
                    End Select


                    If (show) Then
                        If (filteredItems Is Nothing) Then
                            filteredItems = New InsCollection(Of Diamond.Common.Objects.Policy.History)()
                        End If
                        filteredItems.Add(item)
                    End If
                Next

                If (filteredItems Is Nothing) Then
                    filteredItems = New InsCollection(Of Diamond.Common.Objects.Policy.History)()
                End If

                Return filteredItems
            End Get
        End Property

        ''' <summary>
        ''' The property is Private, so outside code can reach the unfiltered list only through the
        ''' indexer.
        ''' </summary>
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
        Private ReadOnly Property CoreItems() As InsCollection(Of Diamond.Common.Objects.Policy.History)
            Get
                Return Me.m_CoreItems
            End Get
        End Property

#End Region

        '** Public Methods
#Region "Public Methods"

        ''' <summary>
        ''' These serialization callbacks have empty bodies. The tallies and CoreItems travel as
        ''' data members, so nothing needs rebuilding after deserialization.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)


        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)


        End Sub

#End Region

    End Class

End Namespace
