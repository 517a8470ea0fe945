' Holds the editable data for one claim transaction: collections of transactions, payees, links,
' workflow records, deductibles and benefit explanations; single child objects such as the
' feature, financials, tracking code, claim control, check info and stop payment data; and flags,
' counters and sticky-note text. Every collection and child-object property except VehicleOperator
' creates an empty instance on first read, so callers never get Nothing from them. All setters go
' through the inherited SetFieldValue except the two sticky-note strings. Children exposes eleven
' of the child properties by name as getter and setter pairs, chained onto the base class list.
' Serialization hooks turn blank sticky-note strings into Nothing before writing and back into
' empty strings afterwards, and also after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.Feature
Imports Diamond.Common.Objects.Policy


Namespace Objects.Claims.Transaction
''' --------------------------------------------------------------------------------------------------------
''' <summary>
'''     Class TransactionData stores updated transaction related data for a single transaction.
''' </summary>
''' --------------------------------------------------------------------------------------------------------
<Serializable, DataContract(Name:="ClaimTransactionTransactionData", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<KnownType(GetType(Transaction))>
<KnownType(GetType(Payee))>
<KnownType(GetType(TransactionPTTOOLink))>
<KnownType(GetType(ClaimTransactionDeductible))>
<KnownType(GetType(ExplanationOfBenefits))>
Public Class TransactionData
    Inherits InsObject

    ''' -----------------------------------------------------------------------------------------------------
    ''' <summary>
    '''     Transactions collection
    ''' </summary>
    ''' -----------------------------------------------------------------------------------------------------
    Public Property Transactions As InsCollection(Of Transaction)
        Get
            ' The getter creates the collection when the field is empty, so the property is never
            ' Nothing. Code that needs to know whether transactions were ever supplied must test
            ' m_Transactions, not the property. Reading the property, even through Children,
            ' creates the collection.
            If (m_Transactions Is Nothing) Then
                m_Transactions = New InsCollection(Of Transaction)
            End If
            Return m_Transactions
        End Get
        Set(value As InsCollection(Of Transaction))
            ' The name passed to SetFieldValue matches the property name. The False flag is the
            ' same one passed by every other collection and child-object setter except
            ' VehicleOperator.
            SetFieldValue(m_Transactions, value, "Transactions", False)
        End Set
    End Property
    ''' <summary>
    ''' This field has no DataMember and is marked NonSerialized, so neither data contract nor
    ''' binary serialization writes the transactions. After deserialization the field is Nothing,
    ''' and the getter hands back a new empty collection.
    ''' </summary>
    <NonSerialized>
    Private m_Transactions As InsCollection(Of Transaction)

    ''' -----------------------------------------------------------------------------------------------------
    ''' <summary>
    '''     Payees collection
    ''' </summary>
    ''' ------------,-----------------------------------------------------------------------------------------
    Public Property Payees As InsCollection(Of Payee)
        Get
            ' Payees follows the same lazy pattern as Transactions and is likewise left out of
            ' serialization.
            If (m_Payees Is Nothing) Then
                m_Payees = New InsCollection(Of Payee)
            End If
            Return m_Payees
        End Get
        Set(value As InsCollection(Of Payee))
            SetFieldValue(m_Payees, value, "Payees", False)
        End Set
    End Property
    <NonSerialized>
    Private m_Payees As InsCollection(Of Payee)

    ''' -----------------------------------------------------------------------------------------------------
    ''' <summary>
    '''     Property Collection  (object which can be bound to page Controls for editing).
    ''' </summary>
    ''' ------------,-----------------------------------------------------------------------------------------
    Public Property TransactionPTTOOLinks As InsCollection(Of TransactionPTTOOLink)
        Get
            ' The backing field is named m_PTTOOLinks, while SetFieldValue and Children use the
            ' full name "TransactionPTTOOLinks". Any rename has to keep those strings in step with
            ' the property.
            If (m_PTTOOLinks Is Nothing) Then
                m_PTTOOLinks = New InsCollection(Of TransactionPTTOOLink)
            End If
            Return m_PTTOOLinks
        End Get
        Set(value As InsCollection(Of TransactionPTTOOLink))
            SetFieldValue(m_PTTOOLinks, value, "TransactionPTTOOLinks", False)
        End Set
    End Property
    <NonSerialized>
    Private m_PTTOOLinks As InsCollection(Of TransactionPTTOOLink)

    ''' -----------------------------------------------------------------------------------------------------
    ''' <summary>
    '''     Workflow records collection
    ''' </summary>
    ''' ------------,-----------------------------------------------------------------------------------------
    Public Property Workflow As InsCollection(Of Objects.Workflow.Workflow)
        Get
            ' Workflow is created lazily like the other collections. It is the only collection not
            ' registered in Children, so anything that walks the Children list does not reach it.
            If (m_Workflow Is Nothing) Then
                m_Workflow = New InsCollection(Of Objects.Workflow.Workflow)
            End If
            Return m_Workflow
        End Get
        Set(value As InsCollection(Of Objects.Workflow.Workflow))
            SetFieldValue(m_Workflow, value, "Workflow", False)
        End Set
    End Property
    <NonSerialized>
    Private m_Workflow As InsCollection(Of Objects.Workflow.Workflow)

    ''' <summary>
    ''' The DataMember fields for this property and ShowExpensePaymentFormType are declared together
    ''' below the two properties, not next to each one.
    ''' </summary>
    Public Property NewTransaction As Boolean
        Get
            Return m_NewTransaction
        End Get
        Set(value As Boolean)
            SetFieldValue(m_NewTransaction, value, "NewTransaction", True)
        End Set
    End Property

    Public Property ShowExpensePaymentFormType As Boolean
        Get
            Return m_ShowExpensePaymentFormType
        End Get
        Set(value As Boolean)
            SetFieldValue(m_ShowExpensePaymentFormType, value, "ShowExpensePaymentFormType", True)
        End Set
    End Property

    ''' <summary>
    ''' With EmitDefaultValue False, a False value is left out of the output. A missing member
    ''' leaves the field at its default, so False reads back as False and the round trip holds.
    ''' </summary>
    <DataMember(Name:="NewTransaction", EmitDefaultValue:=False)>
    Private m_NewTransaction As Boolean
    <DataMember(Name:="ShowExpensePaymentFormType", EmitDefaultValue:=False)>
    Private m_ShowExpensePaymentFormType As Boolean

    ''' -----------------------------------------------------------------------------------------------------
    ''' <summary>
    '''     Feature object linked to this Transaction.
    ''' </summary>
    ''' ------------,-----------------------------------------------------------------------------------------
    Public Property Feature As Feature.Feature
        Get
            ' Because the field is a DataMember with EmitDefaultValue False, a Feature that was
            ' never touched stays Nothing and is omitted from the serialized data. A single read
            ' of this property creates an empty Feature, which is then written out. Inspecting the
            ' property therefore changes what gets serialized.
            If (m_Feature Is Nothing) Then
                m_Feature = New Feature.Feature
            End If
            Return m_Feature
        End Get
        Set(value As Feature.Feature)
            SetFieldValue(m_Feature, value, "Feature", False)
        End Set
    End Property
    <DataMember(Name:="Feature", EmitDefaultValue:=False)>
    Private m_Feature As Feature.Feature

    ''' -----------------------------------------------------------------------------------------------------
    ''' <summary>
    '''     Property Collection  (object which can be bound to page Controls for editing).
    ''' </summary>
    ''' ------------,-----------------------------------------------------------------------------------------
    Public Property Financials As Financials
        Get
            ' Financials, TrackingCode, ClaimControl and StopPaymentData share this behaviour:
            ' they are created on read and written out only once they exist.
            If (m_Financials Is Nothing) Then
                m_Financials = New Financials
            End If
            Return m_Financials
        End Get
        Set(value As Financials)
            SetFieldValue(m_Financials, value, "Financials", False)
        End Set
    End Property
    <DataMember(Name:="Financials", EmitDefaultValue:=False)>
    Private m_Financials As Financials

    ''' -----------------------------------------------------------------------------------------------------
    ''' <summary>
    '''     Property Collection  (object which can be bound to page Controls for editing).
    ''' </summary>
    ''' ------------,-----------------------------------------------------------------------------------------
    Public Property TrackingCode As TrackingCode
        Get
            If (m_TrackingCode Is Nothing) Then
                m_TrackingCode = New TrackingCode
            End If
            Return m_TrackingCode
        End Get
        Set(value As TrackingCode)
            SetFieldValue(m_TrackingCode, value, "TrackingCode", False)
        End Set
    End Property
    <DataMember(Name:="TrackingCode", EmitDefaultValue:=False)>
    Private m_TrackingCode As TrackingCode

    Public Property AdditionalInterest As Integer
        Get
            Return m_AdditionalInterest
        End Get
        Set(value As Integer)
            SetFieldValue(m_AdditionalInterest, value, "AdditionalInterest", True)
        End Set
    End Property
    <DataMember(Name:="AdditionalInterest", EmitDefaultValue:=False)>
    Private m_AdditionalInterest As Integer

    ''' ------------------------------------------------------------------------------------------------------
    ''' <summary>
    '''     Claim Control Struct  (object which can be bound to page Controls for editing).
    ''' </summary>
    ''' ------------------------------------------------------------------------------------------------------
    Public Property ClaimControl As ClaimControl.ClaimControl
        Get
            If (m_ClaimControl Is Nothing) Then
                m_ClaimControl = New ClaimControl.ClaimControl
            End If
            Return m_ClaimControl
        End Get
        Set(value As ClaimControl.ClaimControl)
            SetFieldValue(m_ClaimControl, value, "ClaimControl", False)
        End Set
    End Property
    <DataMember(Name:="ClaimControl", EmitDefaultValue:=False)>
    Private m_ClaimControl As ClaimControl.ClaimControl

    Public Property CheckInfo As ClaimTransactionCheckInfo
        Get
            ' Unlike the other lazy getters, this one calls ResetIsChanged on the freshly created
            ' CheckInfo before returning it. The default object produced by a plain read starts
            ' with its change state cleared rather than as its constructor left it.
            If (m_CheckInfo Is Nothing) Then
                m_CheckInfo = New ClaimTransactionCheckInfo
                m_CheckInfo.ResetIsChanged()
            End If
            Return m_CheckInfo
        End Get
        Set(value As ClaimTransactionCheckInfo)
            SetFieldValue(m_CheckInfo, value, "CheckInfo", False)
        End Set
    End Property
    <DataMember(Name:="CheckInfo", EmitDefaultValue:=False)>
    Private m_CheckInfo As ClaimTransactionCheckInfo

    Public Property StopPaymentData As StopPayment
        Get
            If (m_StopPaymentData Is Nothing) Then
                m_StopPaymentData = New StopPayment
            End If
            Return m_StopPaymentData
        End Get
        Set(value As StopPayment)
            SetFieldValue(m_StopPaymentData, value, "StopPaymentData", False)
        End Set
    End Property
    <DataMember(Name:="StopPaymentData", EmitDefaultValue:=False)>
    Private m_StopPaymentData As StopPayment

    ''' <summary>
    ''' The stop payment status is an enum with EmitDefaultValue False, so a status whose underlying
    ''' value is zero is omitted when serialized and comes back as that same zero member.
    ''' </summary>
    Public Property StopPaymentStatus As ClaimStopPaymentStatus
        Get
            Return m_StopPaymentStatus
        End Get
        Set(value As ClaimStopPaymentStatus)
            SetFieldValue(m_StopPaymentStatus, value, "StopPaymentStatus", True)
        End Set
    End Property
    <DataMember(Name:="StopPaymentStatus", EmitDefaultValue:=False)>
    Private m_StopPaymentStatus As ClaimStopPaymentStatus


    ''' <summary>
    ''' Several fields in this class, starting with m_FromFNOL, are Protected rather than Private.
    ''' Derived classes can therefore write them directly and bypass SetFieldValue.
    ''' </summary>
    Public Property FromFNOL As Boolean
        Get
            Return m_FromFNOL
        End Get
        Set(value As Boolean)
            SetFieldValue(m_FromFNOL, value, "FromFNOL", True)
        End Set
    End Property
    <DataMember(Name:="FromFNOL", EmitDefaultValue:=False)>
    Protected m_FromFNOL As Boolean

    Public Property IsOffsetPayment As Boolean
        Get
            Return m_IsOffsetPayment
        End Get
        Set(value As Boolean)
            SetFieldValue(m_IsOffsetPayment, value, "IsOffsetPayment", True)
        End Set
    End Property
    <DataMember(Name:="IsOffsetPayment", EmitDefaultValue:=False)>
    Private m_IsOffsetPayment As Boolean

    ''' <summary>
    ''' NoteCount, FormsCount and StickyNotesCount are plain Integers with no range check here, so
    ''' any value, including a negative one, is stored as given. A count of zero is omitted from
    ''' serialized output.
    ''' </summary>
    Public Property NoteCount As Integer
        Get
            Return m_NoteCount
        End Get
        Set(value As Integer)
            SetFieldValue(m_NoteCount, value, "NoteCount", True)
        End Set
    End Property
    <DataMember(Name:="NoteCount", EmitDefaultValue:=False)>
    Private m_NoteCount As Integer

    Public Property FormsCount As Integer
        Get
            Return m_FormsCount
        End Get
        Set(value As Integer)
            SetFieldValue(m_FormsCount, value, "FormsCount", True)
        End Set
    End Property
    <DataMember(Name:="FormsCount", EmitDefaultValue:=False)>
    Private m_FormsCount As Integer

    Public Property StickyNotesCount As Integer
        Get
            Return m_StickyNotesCount
        End Get
        Set(value As Integer)
            SetFieldValue(m_StickyNotesCount, value, "StickyNotesCount", True)
        End Set
    End Property
    <DataMember(Name:="StickyNotesCount", EmitDefaultValue:=False)>
    Protected m_StickyNotesCount As Integer
    ''' <summary>
    ''' The String.Empty initializers do not run when a data contract serializer rebuilds the
    ''' object, because it skips constructors. OnDeserializedMethod restores empty strings for that
    ''' reason.
    ''' </summary>
    <DataMember(Name:="StickyNoteTitle", EmitDefaultValue:=False)>
    Private m_StickyNoteTitle As String = String.Empty
    <DataMember(Name:="StickyNoteText", EmitDefaultValue:=False)>
    Private m_StickyNoteText As String = String.Empty
    <DataMember(Name:="StickyNoteUrgent", EmitDefaultValue:=False)>
    Protected m_StickyNoteUrgent As Boolean

    Public Property StickyNoteTitle As String
        Get
            Return m_StickyNoteTitle
        End Get
        Set(value As String)
            ' The sticky-note title and text setters assign the field directly instead of calling
            ' SetFieldValue. They accept Nothing, which the getter then returns until the next
            ' serialization pass turns it back into an empty string.
            m_StickyNoteTitle = value
        End Set
    End Property

    Public Property StickyNoteText As String
        Get
            Return m_StickyNoteText
        End Get
        Set(value As String)
            m_StickyNoteText = value
        End Set
    End Property

    Public Property StickyNoteUrgent As Boolean
        Get
            Return m_StickyNoteUrgent
        End Get
        Set(value As Boolean)
            ' StickyNoteUrgent is a sibling of the two sticky-note strings, but it still goes
            ' through SetFieldValue.
            SetFieldValue(m_StickyNoteUrgent, value, "StickyNoteUrgent", True)
        End Set
    End Property

    ''' -----------------------------------------------------------------------------------------------------
    ''' <summary>
    '''     An InsCollection of claim transaction  deductible
    ''' </summary>
    ''' ------------,-----------------------------------------------------------------------------------------
    Public Property Deductibles As InsCollection(Of ClaimTransactionDeductible)
        Get
            ' Deductibles is created lazily and excluded from serialization, like the other
            ' collections.
            If (m_Deductibles Is Nothing) Then
                m_Deductibles = New InsCollection(Of ClaimTransactionDeductible)
            End If
            Return m_Deductibles
        End Get
        Set(value As InsCollection(Of ClaimTransactionDeductible))
            SetFieldValue(m_Deductibles, value, "Deductibles", False)
        End Set
    End Property
    <NonSerialized>
    Private m_Deductibles As InsCollection(Of ClaimTransactionDeductible)

    Public Property VersionId As Integer
        Get
            Return m_VersionId
        End Get
        Set(value As Integer)
            SetFieldValue(m_VersionId, value, "VersionId", True)
        End Set
    End Property
    <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
    Private m_VersionId As Integer

    Public Property FeatureDeductibleWaived As Integer
        Get
            Return m_FeatureDeductibleWaived
        End Get
        Set(value As Integer)
            SetFieldValue(m_FeatureDeductibleWaived, value, "FeatureDeductibleWaived", True)
        End Set
    End Property
    <DataMember(Name:="FeatureDeductibleWaived", EmitDefaultValue:=False)>
    Private m_FeatureDeductibleWaived As Integer

    Public Property SameFeatureDeductibleApplied As Boolean
        Get
            Return m_SameFeatureDeductibleApplied
        End Get
        Set(value As Boolean)
            SetFieldValue(m_SameFeatureDeductibleApplied, value, "SameFeatureDeductibleApplied", True)
        End Set
    End Property
    <DataMember(Name:="SameFeatureDeductibleApplied", EmitDefaultValue:=False)>
    Private m_SameFeatureDeductibleApplied As Boolean

    ''' <summary>
    ''' The deductible amount is a Decimal. With EmitDefaultValue False, an amount of exactly 0 is
    ''' left out of the output and reads back as 0.
    ''' </summary>
    Public Property FeatureDeductibleAmount As Decimal
        Get
            Return m_FeatureDeductibleAmount
        End Get
        Set(value As Decimal)
            SetFieldValue(m_FeatureDeductibleAmount, value, "FeatureDeductibleAmount", True)
        End Set
    End Property
    <DataMember(Name:="FeatureDeductibleAmount", EmitDefaultValue:=False)>
    Private m_FeatureDeductibleAmount As Decimal

    ''' -----------------------------------------------------------------------------------------------------
    ''' <summary>
    '''     Explanation of benefits collection
    ''' </summary>
    ''' ------------,-----------------------------------------------------------------------------------------
    Public Property ExplanationOfBenefits As InsCollection(Of ExplanationOfBenefits)
        Get
            ' ExplanationOfBenefits is created lazily and excluded from serialization. Its element
            ' type is still listed in KnownType at the top of the class.
            If (m_ExplanationOfBenefits Is Nothing) Then
                m_ExplanationOfBenefits = New InsCollection(Of ExplanationOfBenefits)
            End If
            Return m_ExplanationOfBenefits
        End Get
        Set(value As InsCollection(Of ExplanationOfBenefits))
            SetFieldValue(m_ExplanationOfBenefits, value, "ExplanationOfBenefits", False)
        End Set
    End Property
    <NonSerialized>
    Private m_ExplanationOfBenefits As InsCollection(Of ExplanationOfBenefits)
    ''' <summary>
    ''' The ClaimFormId field is declared above its property, the reverse of the order used earlier
    ''' in the class.
    ''' </summary>
    <DataMember(Name:="ClaimFormId", EmitDefaultValue:=False)>
    Protected m_ClaimFormId As Integer

    Public Property ClaimFormId As Integer
        Get
            Return m_ClaimFormId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ClaimFormId, value, "ClaimFormId", True)
        End Set
    End Property

    <DataMember(Name:="VehicleOperator", EmitDefaultValue:=False)>
    Protected m_VehicleOperator As ClaimControlVehicleEntity

    Public Property VehicleOperator As ClaimControlVehicleEntity
        Get
            ' VehicleOperator has no lazy creation, so this getter can return Nothing. Callers
            ' must check for Nothing before using it. It is also not registered in Children.
            Return m_VehicleOperator
        End Get
        Set(value As ClaimControlVehicleEntity)
            ' This is the only object-valued setter that passes True to SetFieldValue instead of
            ' False.
            SetFieldValue(m_VehicleOperator, value, "VehicleOperator", True)
        End Set
    End Property

    ''' <summary>
    ''' The field carries two attributes. DataField associates it with the name "is_depreciable"
    ''' plus an extra True argument, and DataMember controls its serialized name.
    ''' </summary>
    <DataField("is_depreciable", True)>
    <DataMember(Name:="IsDepreciable", EmitDefaultValue:=False)>
    Protected m_IsDepreciable As Boolean

    ''' ------------------------------------------------------------------------------------------
    ''' <summary>
    '''     Is feature depreciable based on the raised/paid date
    ''' </summary>
    ''' ------------------------------------------------------------------------------------------------------
    Public Property IsDepreciable As Boolean
        Get
            Return m_IsDepreciable
        End Get
        Set(value As Boolean)
            SetFieldValue(m_IsDepreciable, value, "IsDepreciable", True)
        End Set
    End Property

    ''' <summary>
    ''' The DataField here gives only the name "latest_settlement_number", with no second argument.
    ''' A settlement number of 0 is omitted when serialized.
    ''' </summary>
    <DataField("latest_settlement_number")>
    <DataMember(Name:="LatestSettlementNumber", EmitDefaultValue:=False)>
    Protected m_LatestSettlementNumber As Integer

    Public Property LatestSettlementNumber As Integer
        Get
            Return m_LatestSettlementNumber
        End Get
        Set(value As Integer)
            SetFieldValue(m_LatestSettlementNumber, value, "LatestSettlementNumber", True)
        End Set
    End Property

#Region "Children"
    ''' <summary>
    ''' The field is NonSerialized and has no DataMember, so it is Nothing after deserialization and
    ''' the Children getter rebuilds it on first use.
    ''' </summary>
    <NonSerialized()>
    Private m_Children As Children(Of TransactionData)
#End Region

    Public Overrides ReadOnly Property Children As Children
        Get
            ' The list is built once per instance and then reused.
            If m_Children Is Nothing Then
                ' The new list is constructed over MyBase.Children, so entries from the base class
                ' stay reachable alongside the eleven added here.
                m_Children = New Children(Of TransactionData)(MyBase.Children)
                ' Each entry's getter lambda goes through the public property. Reading an entry
                ' therefore lazily creates the child, and each setter lambda goes through
                ' SetFieldValue like a normal assignment.
                m_Children.Add("Transactions", Function(x) x.Transactions, Sub(x, y) x.Transactions = y)
                m_Children.Add("Payees", Function(x) x.Payees, Sub(x, y) x.Payees = y)
                m_Children.Add("TransactionPTTOOLinks", Function(x) x.TransactionPTTOOLinks, Sub(x, y) x.TransactionPTTOOLinks = y)
                m_Children.Add("Feature", Function(x) x.Feature, Sub(x, y) x.Feature = y)
                m_Children.Add("Financials", Function(x) x.Financials, Sub(x, y) x.Financials = y)
                m_Children.Add("TrackingCode", Function(x) x.TrackingCode, Sub(x, y) x.TrackingCode = y)
                m_Children.Add("ClaimControl", Function(x) x.ClaimControl, Sub(x, y) x.ClaimControl = y)
                ' The CheckInfo entry reads through the CheckInfo property, so its first read also
                ' triggers ResetIsChanged.
                m_Children.Add("CheckInfo", Function(x) x.CheckInfo, Sub(x, y) x.CheckInfo = y)
                m_Children.Add("StopPaymentData", Function(x) x.StopPaymentData, Sub(x, y) x.StopPaymentData = y)
                m_Children.Add("Deductibles", Function(x) x.Deductibles, Sub(x, y) x.Deductibles = y)
                m_Children.Add("ExplanationOfBenefits", Function(x) x.ExplanationOfBenefits, Sub(x, y) x.ExplanationOfBenefits = y)
            End If
            Return m_Children
        End Get
    End Property

#Region "Serialization"
    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Before writing, a blank or whitespace-only title or text is set to Nothing so that
        ' EmitDefaultValue False drops it from the output. For example, a title of three spaces is
        ' serialized as an absent member rather than as the spaces.
        If String.IsNullOrWhiteSpace(Me.m_StickyNoteTitle) Then
            Me.m_StickyNoteTitle = Nothing
        End If
        If String.IsNullOrWhiteSpace(Me.m_StickyNoteText) Then
            Me.m_StickyNoteText = Nothing
        End If
    End Sub

    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' After writing, any Nothing is restored to String.Empty so that callers keep seeing a
        ' non-null string. A title that was three spaces therefore comes back as "", not as the
        ' original spaces.
        If (Me.m_StickyNoteTitle Is Nothing) Then
            Me.m_StickyNoteTitle = String.Empty
        End If
        If (Me.m_StickyNoteText Is Nothing) Then
            Me.m_StickyNoteText = String.Empty
        End If
    End Sub

    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' After reading, a title or text absent from the data is Nothing, because no initializer
        ' ran. This step makes both strings empty again, so a blank note that was omitted on the
        ' way out reads back as "".
        If (Me.m_StickyNoteTitle Is Nothing) Then
            Me.m_StickyNoteTitle = String.Empty
        End If
        If (Me.m_StickyNoteText Is Nothing) Then
            Me.m_StickyNoteText = String.Empty
        End If
    End Sub
#End Region
End Class
End Namespace
