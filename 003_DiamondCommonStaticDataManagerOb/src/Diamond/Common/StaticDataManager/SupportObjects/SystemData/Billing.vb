' Holds the billing lookup lists of the static data as one serializable object. LoadData copies
' each named table of a source DataSet into its own typed InsCollection. The read-only properties
' then return those collections or pick single entries out of them by id. Each list field has a
' property that creates it empty on first read, so LoadData always has a collection to fill.
' Receipt cash-in sources are the one list stored unfiltered: ReceiptCashInSources builds a new
' list on each call by checking every source against the user-type rows for the current
' UserTypeId, and ReceiptCashInSource searches that list.
Imports Diamond.Common.StaticDataManager.Objects
Namespace Global.Diamond.Common.StaticDataManager.SupportObjects.SystemData


    ''' <summary>
    ''' The KnownType attributes name the element types that can appear inside the InsCollection
    ''' fields, so the data contract serializer can write and read them. The fixed DataContract
    ''' namespace and the DataMember names below together define the serialized shape of this
    ''' object. Any reader of that data depends on these names.
    ''' </summary>
    <Serializable(),
    System.Runtime.Serialization.KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Adjustment)),
    System.Runtime.Serialization.KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashDetailType)),
    System.Runtime.Serialization.KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashType)),
    System.Runtime.Serialization.KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.ChargesCreditsType)),
    System.Runtime.Serialization.KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.InstallmentDetailType)),
    System.Runtime.Serialization.KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.InstallmentType)),
    System.Runtime.Serialization.KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Location)),
    System.Runtime.Serialization.KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.NoticeType)),
    System.Runtime.Serialization.KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Payee)),
    System.Runtime.Serialization.KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.PayPlanType)),
    System.Runtime.Serialization.KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Reason)),
    System.Runtime.Serialization.KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSource)),
    System.Runtime.Serialization.KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSourceUserType)),
    System.Runtime.Serialization.KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.RefundOption)),
    System.Runtime.Serialization.KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.TransactionType)),
    System.Runtime.Serialization.DataContract(Namespace:="http://schemas.vendor.example/common/objects/1.0")>
    Public Class Billing
        Inherits DataObjectBase


#Region " Class Data "

        ' Configurable types
        <System.Runtime.Serialization.DataMember(Name:="BillingAdjustments")>
        Private m_BillingAdjustments As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Adjustment)
        ''' <summary>
        ''' As with the adjustments field above, each field carries an explicit DataMember name, so
        ''' the field can be renamed in code while the Name string keeps the serialized contract.
        ''' Note that the adjustments field is serialized as BillingAdjustments while its property
        ''' is called Adjustments.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CashDetailTypes")>
        Private m_CashDetailTypes As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashDetailType)
        <System.Runtime.Serialization.DataMember(Name:="CashTypes")>
        Private m_CashTypes As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashType)
        <System.Runtime.Serialization.DataMember(Name:="ChargesCreditsTypes")>
        Private m_ChargesCreditsTypes As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.ChargesCreditsType)
        <System.Runtime.Serialization.DataMember(Name:="InstallmentDetailTypes")>
        Private m_InstallmentDetailTypes As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.InstallmentDetailType)
        <System.Runtime.Serialization.DataMember(Name:="InstallmentTypes")>
        Private m_InstallmentTypes As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.InstallmentType)
        ''' <summary>
        ''' Rows that tie a cash-in source to a user type and carry a ViewableOnEdit flag.
        ''' ReceiptCashInSources reads the rows matching a source id and the current UserTypeId. No
        ''' single-item lookup is offered for these rows.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ReceiptCashInSourceUserTypes")>
        Private m_ReceiptCashInSourceUserTypes As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSourceUserType)

        ''' <summary>
        ''' Categories are serialized like the other lists but exposed only through a private list
        ''' property and the public single-item lookup BillingCashInSourceCategory.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="BillingCashInSourceCategories")>
        Private m_BillingCashInSourceCategories As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.BillingCashInSourceCategory)

        ''' <summary>
        ''' Stores every receipt cash-in source as loaded, before any user-type check. The filtering
        ''' happens in ReceiptCashInSources on each read, so no filtered copy is ever stored or
        ''' serialized.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ReceiptCashInSources")>
        Private m_ReceiptCashInSources As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSource)

        <System.Runtime.Serialization.DataMember(Name:="Locations")>
        Private m_Locations As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Location)
        <System.Runtime.Serialization.DataMember(Name:="NoticeTypes")>
        Private m_NoticeTypes As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.NoticeType)
        <System.Runtime.Serialization.DataMember(Name:="PayPlanTypes")>
        Private m_PayPlanTypes As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.PayPlanType)
        <System.Runtime.Serialization.DataMember(Name:="GenerateLegalNoticeOnNSFTypes")>
        Private m_GenerateLegalNoticeOnNSFTypes As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.GenerateLegalNoticeOnNSFType)
        <System.Runtime.Serialization.DataMember(Name:="Payees")>
        Private m_Payees As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Payee)
        <System.Runtime.Serialization.DataMember(Name:="Reasons")>
        Private m_Reasons As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Reason)
        <System.Runtime.Serialization.DataMember(Name:="RefundOptions")>
        Private m_RefundOptions As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.RefundOption)
        <System.Runtime.Serialization.DataMember(Name:="TransactionTypes")>
        Private m_TransactionTypes As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.TransactionType)

#End Region

#Region " New "

        ''' <summary>
        ''' Passes 0 as the user type id. ReceiptCashInSources then matches user-type rows against
        ''' 0, so in edit mode a source is dropped only when a row for user type 0 exists for it and
        ''' that row has ViewableOnEdit False.
        ''' </summary>
        Public Sub New()
            MyBase.New(0)

        End Sub

        ''' <summary>
        ''' The user type id given here is the value later read back as Me.UserTypeId when receipt
        ''' cash-in sources are filtered.
        ''' </summary>
        Public Sub New(ByVal userTypeId As Integer)
            MyBase.New(userTypeId)

        End Sub

        ''' <summary>
        ''' Takes the source DataSet together with the user type id and hands both to the base
        ''' constructor. LoadData below is this class's override for reading such a DataSet into its
        ''' collections.
        ''' </summary>
        Public Sub New(ByVal sourceData As System.Data.DataSet, ByVal userTypeId As Integer)
            MyBase.New(userTypeId, sourceData)

        End Sub

#End Region

#Region " Base Overrides "

        Public Overrides ReadOnly Property DataCacheKey() As String
            Get
                Return String.Empty
            End Get
        End Property

        Public Overrides ReadOnly Property HashCacheKey() As String
            Get
                Return String.Empty
            End Get
        End Property

        ''' <summary>
        ''' Each call pairs one DataSet table name with the collection it fills. It passes the
        ''' property rather than the field, so a collection that is still Nothing is created before
        ''' it is filled. No call here reads a collection that another call fills, so the calls do
        ''' not depend on one another's order. A renamed table must be renamed in the matching call
        ''' here as well.
        ''' </summary>
        Protected Overrides Sub LoadData(ByVal sourceData As System.Data.DataSet)

            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Adjustment)(sourceData, "BillingAdjustment", Me.Adjustments, Nothing)
            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashDetailType)(sourceData, "BillingCashDetailType", Me.CashDetailTypes, Nothing)
            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashType)(sourceData, "BillingCashType", Me.CashTypes, Nothing)
            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.ChargesCreditsType)(sourceData, "BillingChargesCreditsType", Me.ChargesCreditsTypes, Nothing)
            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.InstallmentDetailType)(sourceData, "BillingInstallmentDetailType", Me.InstallmentDetailTypes, Nothing)
            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.InstallmentType)(sourceData, "BillingInstallmentType", Me.InstallmentTypes, Nothing)
            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Location)(sourceData, "BillingLocation", Me.Locations, Nothing)
            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.NoticeType)(sourceData, "BillingNoticeType", Me.NoticeTypes, Nothing)
            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Payee)(sourceData, "BillingPayee", Me.Payees, Nothing)
            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.PayPlanType)(sourceData, "BillingPayPlanType", Me.PayPlanTypes, Nothing)
            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Reason)(sourceData, "BillingReason", Me.Reasons, Nothing)
            ' The categories list is private, so it is filled through its private property like
            ' the public lists.
            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.BillingCashInSourceCategory)(sourceData, "BillingCashInSourceCategory", Me.BillingCashInSourceCategories, Nothing)
            ' Cash-in sources go into the private unfiltered collection. The user type plays no
            ' part at load time and only matters when ReceiptCashInSources is read.
            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSource)(sourceData, "BillingReceiptCashInSource", Me.UnfilteredReceiptCashInSources, Nothing)
            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSourceUserType)(sourceData, "BillingReceiptCashInSourceUserType", Me.ReceiptCashInSourceUserTypes, Nothing)
            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.RefundOption)(sourceData, "BillingRefundOption", Me.RefundOptions, Nothing)
            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.TransactionType)(sourceData, "BillingTransactionType", Me.TransactionTypes, Nothing)
            ' Unlike the other table names in this method, this one has no Billing prefix.
            LoadData(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.GenerateLegalNoticeOnNSFType)(sourceData, "GenerateLegalNoticeOnNSFType", Me.GenerateLegalNoticeOnNSFTypes, Nothing)


        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Creates the collection empty the first time it is read, so callers and LoadData get a
        ''' collection even before any data is loaded. Fields left out of a serialized payload also
        ''' stay Nothing after deserialization until their property is first read. The same pattern
        ''' repeats for every list property below.
        ''' </summary>
        Public ReadOnly Property Adjustments() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Adjustment)
            Get
                If m_BillingAdjustments Is Nothing Then
                    m_BillingAdjustments = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Adjustment)
                End If
                Return m_BillingAdjustments
            End Get
        End Property

        ''' <summary>
        ''' Returns the adjustments whose ids are in the array. An empty array gives an empty
        ''' collection. A Nothing array makes Contains
        ''' throw ArgumentNullException. Ids with no matching adjustment are skipped.
        ''' </summary>
        Public ReadOnly Property Adjustments(ByVal adjustmentIds() As Integer) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Adjustment)
            Get
                Return Me.Adjustments.Filter(Function(x As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Adjustment) adjustmentIds.Contains(x.BillingAdjustmentId))
            End Get
        End Property

        Public ReadOnly Property CashDetailTypes() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashDetailType)
            Get
                If m_CashDetailTypes Is Nothing Then
                    m_CashDetailTypes = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashDetailType)
                End If
                Return m_CashDetailTypes
            End Get
        End Property

        ''' <summary>
        ''' Hands ItemByKey a predicate on BillingCashDetailTypeId. The id is therefore matched
        ''' against each item's own key field, not against its position in the list.
        ''' </summary>
        Public ReadOnly Property CashDetailType(ByVal cashDetailTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashDetailType
            Get
                Return Me.CashDetailTypes.ItemByKey(Function(x As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashDetailType) x.BillingCashDetailTypeId = cashDetailTypeId)
            End Get
        End Property

        Public ReadOnly Property CashTypes() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashType)
            Get
                If m_CashTypes Is Nothing Then
                    m_CashTypes = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashType)
                End If
                Return m_CashTypes
            End Get
        End Property

        ''' <summary>
        ''' Takes a BillingCashType enum member rather than an Integer and compares it with each
        ''' item's BillingCashTypeId. Callers pick from the enum's defined members instead of
        ''' passing raw numbers.
        ''' </summary>
        Public ReadOnly Property CashType(ByVal billingCashTypeId As Diamond.Common.Enums.Billing.BillingCashType) As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashType
            Get
                Return Me.CashTypes.ItemByKey(Function(x As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashType) x.BillingCashTypeId = billingCashTypeId)
            End Get
        End Property

        Public ReadOnly Property ChargesCreditsTypes() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.ChargesCreditsType)
            Get
                If m_ChargesCreditsTypes Is Nothing Then
                    m_ChargesCreditsTypes = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.ChargesCreditsType)
                End If
                Return m_ChargesCreditsTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches the integer id against BillingChargesCreditsTypeId of each loaded entry through
        ''' ItemByKey.
        ''' </summary>
        Public ReadOnly Property ChargesCreditsType(ByVal chargesCreditsTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.ChargesCreditsType
            Get
                Return Me.ChargesCreditsTypes.ItemByKey(Function(x As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.ChargesCreditsType) x.BillingChargesCreditsTypeId = chargesCreditsTypeId)
            End Get
        End Property

        Public ReadOnly Property InstallmentDetailTypes() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.InstallmentDetailType)
            Get
                If m_InstallmentDetailTypes Is Nothing Then
                    m_InstallmentDetailTypes = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.InstallmentDetailType)
                End If
                Return m_InstallmentDetailTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches against BillingInstallmentDetailTypeId through ItemByKey, in the same way as the
        ''' other integer-keyed lookups.
        ''' </summary>
        Public ReadOnly Property InstallmentDetailType(ByVal billingInstallmentDetailTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.InstallmentDetailType
            Get
                Return Me.InstallmentDetailTypes.ItemByKey(Function(x As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.InstallmentDetailType) x.BillingInstallmentDetailTypeId = billingInstallmentDetailTypeId)
            End Get
        End Property

        Public ReadOnly Property InstallmentTypes() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.InstallmentType)
            Get
                If m_InstallmentTypes Is Nothing Then
                    m_InstallmentTypes = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.InstallmentType)
                End If
                Return m_InstallmentTypes
            End Get
        End Property

        ''' <summary>
        ''' Keyed by the BillingInstallmentType enum, like CashType. The enum value is compared with
        ''' each item's BillingInstallmentTypeId.
        ''' </summary>
        Public ReadOnly Property InstallmentType(ByVal installmentTypeId As Diamond.Common.Enums.Billing.BillingInstallmentType) As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.InstallmentType
            Get
                Return Me.InstallmentTypes.ItemByKey(Function(x As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.InstallmentType) x.BillingInstallmentTypeId = installmentTypeId)
            End Get
        End Property

        Public ReadOnly Property ReceiptCashInSourceUserTypes() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSourceUserType)
            Get
                If m_ReceiptCashInSourceUserTypes Is Nothing Then
                    m_ReceiptCashInSourceUserTypes = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSourceUserType)
                End If
                Return m_ReceiptCashInSourceUserTypes
            End Get
        End Property

        ''' <summary>
        ''' Private, so code outside this class can reach the categories only one at a time through
        ''' BillingCashInSourceCategory.
        ''' </summary>
        Private ReadOnly Property BillingCashInSourceCategories() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.BillingCashInSourceCategory)
            Get
                If m_BillingCashInSourceCategories Is Nothing Then
                    m_BillingCashInSourceCategories = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.BillingCashInSourceCategory)
                End If
                Return m_BillingCashInSourceCategories
            End Get
        End Property

        Public ReadOnly Property BillingCashInSourceCategory(ByVal billingCashInSourceCategoryId As Integer) As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.BillingCashInSourceCategory
            Get
                ' Reads the field directly rather than through the private property above, so the
                ' lazy creation in that property does not run for this lookup.
                Return m_BillingCashInSourceCategories.ItemByKey(Function(x As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.BillingCashInSourceCategory) x.BillingCashInSourceCategoryID = billingCashInSourceCategoryId)
            End Get
        End Property

        ''' <summary>
        ''' Private, so code outside this class always sees cash-in sources through
        ''' ReceiptCashInSources and its user-type check.
        ''' </summary>
        Private ReadOnly Property UnfilteredReceiptCashInSources() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSource)
            Get
                If m_ReceiptCashInSources Is Nothing Then
                    m_ReceiptCashInSources = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSource)
                End If
                Return m_ReceiptCashInSources
            End Get
        End Property

        ''' <summary>
        ''' Builds a new collection on every call from the unfiltered sources. The result is never
        ''' stored, so adding to or removing from it does not change this object's lists. A source
        ''' is kept when any of these holds: no user-type row matches it and the current UserTypeId,
        ''' editMode is False, or the first matching row has ViewableOnEdit True. With editMode
        ''' False the test always passes, so every loaded source is returned.
        ''' </summary>
        Public ReadOnly Property ReceiptCashInSources(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSource)
            Get
                Dim mycashInSourceColl As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSource) = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSource)
                ' UserTypeId is read once into a local so that every pass of the loop compares
                ' rows against the same user type.
                Dim myUserTypeId As Integer = Me.UserTypeId
                ' Declared outside the loop and reassigned on each pass. The lambda below reads it
                ' when Filter runs, and Filter's result is used within that same pass.
                Dim myCashinsourceId As Integer = 0

                For Each cashinSource As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSource In Me.UnfilteredReceiptCashInSources
                    myCashinsourceId = cashinSource.BillingCashInSourceId

                    ' Gathers the user-type rows for this source and the current user type. Only
                    ' the first of them is consulted below, so any further rows for the same pair
                    ' have no effect.
                    Dim cit As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSourceUserType) _
                    = (Me.ReceiptCashInSourceUserTypes.Filter(Function(x) x.BillingCashInSourceId = myCashinsourceId AndAlso _
                                                                         x.UserTypeId = myUserTypeId))
                    ' Example with UserTypeId 3 and editMode True: source 10 with no row for user
                    ' type 3 is added; source 11, whose row for user type 3 has ViewableOnEdit
                    ' False, is left out; source 12, whose row has ViewableOnEdit True, is added.
                    ' With editMode False, all three sources are added.
                    If cit.Count = 0 OrElse _
                    (editMode = False OrElse (editMode AndAlso cit.Item(0).ViewableOnEdit)) Then
                        mycashInSourceColl.Add(cashinSource)
                    End If
                Next
                Return mycashInSourceColl
            End Get
        End Property

        ''' <summary>
        ''' Calls ReceiptCashInSources with editMode left at False, which returns every loaded
        ''' source. This lookup therefore finds any loaded id regardless of ViewableOnEdit, and it
        ''' rebuilds that whole list on each call.
        ''' </summary>
        Public ReadOnly Property ReceiptCashInSource(ByVal billingCashInSourceId As Integer) As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSource
            Get
                Return Me.ReceiptCashInSources.ItemByKey(Function(x As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.CashInSource) x.BillingCashInSourceId = billingCashInSourceId)
            End Get
        End Property


        ''' <summary>
        ''' Same lazy pattern as Adjustments: an empty list is created on first read and then kept
        ''' in the field.
        ''' </summary>
        Public ReadOnly Property Locations() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Location)
            Get
                If m_Locations Is Nothing Then
                    m_Locations = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Location)
                End If
                Return m_Locations
            End Get
        End Property


        ''' <summary>
        ''' Matches the given id against BillingLocationId through ItemByKey.
        ''' </summary>
        Public ReadOnly Property Location(ByVal billingLocationId As Integer) As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Location
            Get
                Return Me.Locations.ItemByKey(Function(x As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Location) x.BillingLocationId = billingLocationId)
            End Get
        End Property

        ''' <summary>
        ''' NoticeTypes has no single-item lookup, unlike most lists in this class. Callers work
        ''' with the whole collection.
        ''' </summary>
        Public ReadOnly Property NoticeTypes() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.NoticeType)
            Get
                If m_NoticeTypes Is Nothing Then
                    m_NoticeTypes = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.NoticeType)
                End If
                Return m_NoticeTypes
            End Get
        End Property

        Public ReadOnly Property PayPlanTypes() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.PayPlanType)
            Get
                If m_PayPlanTypes Is Nothing Then
                    m_PayPlanTypes = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.PayPlanType)
                End If
                Return m_PayPlanTypes
            End Get
        End Property

        ''' <summary>
        ''' Compares the integer id with each item's BillingPayplanTypeId through ItemByKey.
        ''' </summary>
        Public ReadOnly Property PayPlanType(ByVal billingPayPlanTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.PayPlanType
            Get
                Return Me.PayPlanTypes.ItemByKey(Function(x As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.PayPlanType) x.BillingPayplanTypeId = billingPayPlanTypeId)
            End Get
        End Property

        Public ReadOnly Property GenerateLegalNoticeOnNSFTypes() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.GenerateLegalNoticeOnNSFType)
            Get
                If m_GenerateLegalNoticeOnNSFTypes Is Nothing Then
                    m_GenerateLegalNoticeOnNSFTypes = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.GenerateLegalNoticeOnNSFType)
                End If
                Return m_GenerateLegalNoticeOnNSFTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches against GenerateLegalNoticeOnNSFTypeId among the entries loaded from the
        ''' GenerateLegalNoticeOnNSFType table.
        ''' </summary>
        Public ReadOnly Property GenereateLegalNoticeOnNSFType(ByVal generateLegalNoticeOnNSFTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.GenerateLegalNoticeOnNSFType
            Get
                Return Me.GenerateLegalNoticeOnNSFTypes.ItemByKey(Function(x As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.GenerateLegalNoticeOnNSFType) x.GenerateLegalNoticeOnNSFTypeId = generateLegalNoticeOnNSFTypeId)

            End Get
        End Property


        Public ReadOnly Property Payees() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Payee)
            Get
                If m_Payees Is Nothing Then
                    m_Payees = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Payee)
                End If
                Return m_Payees
            End Get
        End Property

        ''' <summary>
        ''' Matches the given id against BillingPayeeId through ItemByKey.
        ''' </summary>
        Public ReadOnly Property Payee(ByVal billingPayeeId As Integer) As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Payee
            Get
                Return Me.Payees.ItemByKey(Function(x As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Payee) x.BillingPayeeId = billingPayeeId)
            End Get
        End Property

        Public ReadOnly Property Reasons() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Reason)
            Get
                If m_Reasons Is Nothing Then
                    m_Reasons = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Reason)
                End If
                Return m_Reasons
            End Get
        End Property

        ''' <summary>
        ''' Keeps a reason only when its BillingReasonId, converted to Integer, is zero or more and
        ''' its BillingAdjustmentId is in reason_ids. The ids passed in are therefore compared with
        ''' each reason's adjustment id. Because AndAlso short-circuits, a Nothing array throws from
        ''' Contains only once some reason passes the first test. An empty array gives an empty
        ''' result.
        ''' </summary>
        Public ReadOnly Property Reasons(ByVal reason_ids() As Integer) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Reason)
            Get
                Return Me.Reasons.Filter(Function(x As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Reason) (CInt(x.BillingReasonId) >= 0) AndAlso reason_ids.Contains(x.BillingAdjustmentId))
            End Get

        End Property

        Public ReadOnly Property RefundOptions() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.RefundOption)
            Get
                If m_RefundOptions Is Nothing Then
                    m_RefundOptions = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.RefundOption)
                End If
                Return m_RefundOptions
            End Get
        End Property

        ''' <summary>
        ''' Keyed by the BillingRefundOption enum; the value is compared with each item's
        ''' BillingRefundOptionId.
        ''' </summary>
        Public ReadOnly Property RefundOption(ByVal refundOptionId As Diamond.Common.Enums.Billing.BillingRefundOption) As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.RefundOption
            Get
                Return Me.RefundOptions.ItemByKey(Function(x As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.RefundOption) x.BillingRefundOptionId = refundOptionId)
            End Get
        End Property

        Public ReadOnly Property TransactionTypes() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.TransactionType)
            Get
                If m_TransactionTypes Is Nothing Then
                    m_TransactionTypes = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.Billing.TransactionType)
                End If
                Return m_TransactionTypes
            End Get
        End Property

        ''' <summary>
        ''' Keyed by the BillingTransactionType enum, like the other enum-keyed lookups here. The
        ''' value is compared with each item's BillingTransactionTypeId.
        ''' </summary>
        Public ReadOnly Property TransactionType(ByVal transactionTypeId As Diamond.Common.Enums.Billing.BillingTransactionType) As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.TransactionType
            Get
                Return Me.TransactionTypes.ItemByKey(Function(x As Diamond.Common.StaticDataManager.Objects.SystemData.Billing.TransactionType) x.BillingTransactionTypeId = transactionTypeId)
            End Get
        End Property


#End Region

    End Class


End Namespace
