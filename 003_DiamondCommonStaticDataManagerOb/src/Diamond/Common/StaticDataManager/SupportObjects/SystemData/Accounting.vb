' Holds five accounting lookup lists as static data and fills them from same-named tables of a
' DataSet. LoadData hands each list to the base class's generic loader. It reaches each list
' through its property, and each property creates its collection on first read, so a list is never
' Nothing when it is filled or read. Lookup properties then find one entry by its id with a
' predicate over the matching list. The class is a data contract, so the lists can be serialized
' together with their element types.
Imports Diamond.Common.StaticDataManager.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager.SupportObjects.SystemData

    ''' <summary>
    ''' The KnownType entries name the element type of each serialized collection, so the data
    ''' contract serializer can write and read those items. A type added to a new list also needs an
    ''' entry here.
    ''' </summary>
    <Serializable(),
     KnownType(GetType(Objects.SystemData.Accounting.AccountingSuspendedCashStatus)),
     KnownType(GetType(Objects.SystemData.Accounting.AgencyActivityAdjustment)),
     KnownType(GetType(Objects.SystemData.Accounting.AgencyBillAdjustmentReasonType)),
     KnownType(GetType(Objects.SystemData.Accounting.AgencyBillAdjustmentType)),
     KnownType(GetType(Objects.SystemData.Accounting.CompanyLockbox)),
     DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Accounting
        Inherits DataObjectBase

#Region " Properties "

        ''' <summary>
        ''' Serialized under the DataMember name, not the field name. Renaming a Name changes the
        ''' serialized form; renaming only the field does not. The field stays Nothing until the
        ''' property first reads it.
        ''' </summary>
        <DataMember(Name:="AgencyActivityAdjustments")>
        Private m_AgencyActivityAdjustments As InsCollection(Of Objects.SystemData.Accounting.AgencyActivityAdjustment)

        <DataMember(Name:="AgencyBillAdjustmentReasons")>
        Private m_AgencyBillAdjustmentReasons As InsCollection(Of Objects.SystemData.Accounting.AgencyBillAdjustmentReasonType)

        <DataMember(Name:="AgencyBillAdjustments")>
        Private m_AgencyBillAdjustments As InsCollection(Of Objects.SystemData.Accounting.AgencyBillAdjustmentType)

        ''' <summary>
        ''' Unlike the other plural lists, this one and CompanyLockbox are serialized under singular
        ''' names matching their table names.
        ''' </summary>
        <DataMember(Name:="AccountingSuspendedCashStatus")>
        Private m_AccountingSuspendedCashStatus As InsCollection(Of Objects.SystemData.Accounting.AccountingSuspendedCashStatus)

        <DataMember(Name:="CompanyLockbox")>
        Private m_CompanyLockbox As InsCollection(Of Objects.SystemData.Accounting.CompanyLockbox)

#End Region

#Region " Code "
#Region " Constructors "

        ''' <summary>
        ''' Standard constructor for Accounting.
        ''' </summary>
        Public Sub New()
            ' The parameterless form passes 0 as the user type id.
            MyBase.New(0)
        End Sub

        Public Sub New(userTypeId As Integer)
            MyBase.New(userTypeId)
        End Sub

        Public Sub New(sourceData As DataSet, userTypeId As Integer)
            ' The base takes the user type first and the data set second, the reverse of this
            ' signature's order.
            MyBase.New(userTypeId, sourceData)
        End Sub

#End Region

        Public Overrides ReadOnly Property DataCacheKey As String
            Get
                Return String.Empty
            End Get
        End Property

        Public Overrides ReadOnly Property HashCacheKey As String
            Get
                Return String.Empty
            End Get
        End Property


        ''' <summary>
        ''' Fills the accounting lists from their tables in the data set; a missing table throws.
        ''' </summary>
        Protected Overrides Sub LoadData(ByVal sourceData As DataSet)
            ' Each call passes the property rather than the field, so the getter creates an empty
            ' collection before the loader fills it. The table name given must match the DataSet
            ' table exactly.
            LoadData(Of Objects.SystemData.Accounting.AccountingSuspendedCashStatus)(sourceData, "AccountingSuspendedCashStatus", Me.AccountingSuspendedCashStatus, Nothing)
            LoadData(Of Objects.SystemData.Accounting.AgencyActivityAdjustment)(sourceData, "AgencyActivityAdjustment", Me.AgencyActivityAdjustments, Nothing)
            LoadData(Of Objects.SystemData.Accounting.AgencyBillAdjustmentReasonType)(sourceData, "AgencyBillAdjustmentReasonType", Me.AgencyBillAdjustmentReasons, Nothing)
            LoadData(Of Objects.SystemData.Accounting.AgencyBillAdjustmentType)(sourceData, "AgencyBillAdjustmentType", Me.AgencyBillAdjustments, Nothing)
            LoadData(Of Objects.SystemData.Accounting.CompanyLockbox)(sourceData, "CompanyLockbox", Me.CompanyLockbox, Nothing)
        End Sub

        Public ReadOnly Property AgencyActivityAdjustments As InsCollection(Of Objects.SystemData.Accounting.AgencyActivityAdjustment)
            Get
                ' Creates the list on first read, so callers and LoadData can add to it without a
                ' null check. An instance whose field came back Nothing after serialization also
                ' gets an empty list here.
                If m_AgencyActivityAdjustments Is Nothing Then m_AgencyActivityAdjustments = New InsCollection(Of Objects.SystemData.Accounting.AgencyActivityAdjustment)
                Return m_AgencyActivityAdjustments
            End Get
        End Property

        ''' <summary>
        ''' As the class's Default property, this acts as an indexer: accounting(12) looks for the
        ''' AgencyActivityAdjustment whose AgencyActivityAdjustmentId is 12 in the lazily created
        ''' list.
        ''' </summary>
        Default Public ReadOnly Property AgencyActivityAdjustment(adjustmentId As Integer) As Objects.SystemData.Accounting.AgencyActivityAdjustment
            Get
                Return Me.AgencyActivityAdjustments.ItemByKey(Function(x) x.AgencyActivityAdjustmentId = adjustmentId)
            End Get
        End Property

        Public ReadOnly Property AgencyBillAdjustmentReasons As InsCollection(Of Objects.SystemData.Accounting.AgencyBillAdjustmentReasonType)
            Get
                If m_AgencyBillAdjustmentReasons Is Nothing Then m_AgencyBillAdjustmentReasons = New InsCollection(Of Objects.SystemData.Accounting.AgencyBillAdjustmentReasonType)
                Return m_AgencyBillAdjustmentReasons
            End Get
        End Property

        Public ReadOnly Property AgencyBillAdjustmentReason(reasonTypeId As Integer) As Objects.SystemData.Accounting.AgencyBillAdjustmentReasonType
            Get
                ' Matches on AgencyBillAdjustmentReasonTypeId, so the reasonTypeId argument must
                ' be a reason type id, not an adjustment id.
                Return Me.AgencyBillAdjustmentReasons.ItemByKey(Function(x) x.AgencyBillAdjustmentReasonTypeId = reasonTypeId)
            End Get
        End Property

        Public ReadOnly Property AgencyBillAdjustments As InsCollection(Of Objects.SystemData.Accounting.AgencyBillAdjustmentType)
            Get
                If m_AgencyBillAdjustments Is Nothing Then m_AgencyBillAdjustments = New InsCollection(Of Objects.SystemData.Accounting.AgencyBillAdjustmentType)
                Return m_AgencyBillAdjustments
            End Get
        End Property

        Public ReadOnly Property AgencyBillAdjustment(adjustmentTypeId As Integer) As Objects.SystemData.Accounting.AgencyBillAdjustmentType
            Get
                ' The key member is spelled AgencybillAdjustmentTypeId, with a lower-case b, as
                ' the element type declares it.
                Return Me.AgencyBillAdjustments.ItemByKey(Function(x) x.AgencybillAdjustmentTypeId = adjustmentTypeId)
            End Get
        End Property

        Public ReadOnly Property AccountingSuspendedCashStatus As InsCollection(Of Objects.SystemData.Accounting.AccountingSuspendedCashStatus)
            Get
                If m_AccountingSuspendedCashStatus Is Nothing Then m_AccountingSuspendedCashStatus = New InsCollection(Of Objects.SystemData.Accounting.AccountingSuspendedCashStatus)
                Return m_AccountingSuspendedCashStatus
            End Get
        End Property

        ''' <summary>
        ''' VB lets this share its name with the list property above because the parameter lists
        ''' differ. AccountingSuspendedCashStatus(3) looks up the entry with id 3, while the bare
        ''' name returns the whole collection.
        ''' </summary>
        Public ReadOnly Property AccountingSuspendedCashStatus(accountingSuspendedCashStatusId As Integer) As Objects.SystemData.Accounting.AccountingSuspendedCashStatus
            Get
                Return Me.AccountingSuspendedCashStatus.ItemByKey(Function(x) x.AccountingSuspendedCashStatusId = accountingSuspendedCashStatusId)
            End Get
        End Property

        Public ReadOnly Property CompanyLockbox As InsCollection(Of Objects.SystemData.Accounting.CompanyLockbox)
            Get
                ' Same lazy creation as the other lists. This list has no by-id lookup property,
                ' so callers search the collection directly.
                If m_CompanyLockbox Is Nothing Then m_CompanyLockbox = New InsCollection(Of Objects.SystemData.Accounting.CompanyLockbox)
                Return m_CompanyLockbox
            End Get
        End Property

#End Region

    End Class

End Namespace
