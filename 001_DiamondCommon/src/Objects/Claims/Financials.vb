' Holds one claim's amounts as a data object that is mapped to a database row and also exchanged
' as a data contract. Each of seven categories (indemnity, ALAE, expense, expense recovery,
' salvage, subro, other recovery) has an initial, a current and a paid or recovered Decimal. Each
' category also has a suit amount and flag, a represented amount and flag, and a free-text note.
' Every property setter hands its backing field, the new value and its own name to the inherited
' SetFieldValue, so all changes pass through the base class. Three serialization callbacks keep
' blank notes out of the written payload and make notes read back as String.Empty instead of
' Nothing.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims

    ''' <summary>
    ''' The last two column names in the DataTable attribute are the DataField columns of
    ''' m_ClaimControlId and m_ClaimFinancialsNum, so renaming either column means editing it in
    ''' both places. The DataContract name ClaimFinancials, not the class name Financials, is what a
    ''' contract serializer writes and expects. Serializable makes the same fields available to
    ''' serializers that require that attribute.
    ''' </summary>
    <DataTable("connection_company", "ClaimFinancials", "", "claimcontrol_id", "claimfinancials_num"),
    DataContract(Name:="ClaimFinancials", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
    Serializable()>
    Public Class Financials
        Inherits Diamond.Common.Objects.InsObject

#Region "Member Variables"

        ''' <summary>
        ''' EmitDefaultValue:=False, set on every DataMember in this class, makes the contract
        ''' serializer skip a member whose value equals its type default. That default is 0 for
        ''' Integer and Decimal, False for Boolean and Nothing for String. A record with
        ''' ClaimControlId 0 is written without that element, and a reader still gets 0 because the
        ''' field is left at its default.
        ''' </summary>
        <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' This is the last column named in the DataTable attribute, listed after claimcontrol_id.
        ''' Like the other integers here it has no range check, so the setter accepts 0 or a
        ''' negative number as readily as a positive one.
        ''' </summary>
        <DataField("claimfinancials_num"), DataMember(Name:="ClaimFinancialsNum", EmitDefaultValue:=False)>
        Protected m_ClaimFinancialsNum As Integer

        ''' <summary>
        ''' The column is spelled claimfinanciallevel_id, without the plural s that the field,
        ''' property and contract name all carry. Renaming the member must leave the DataField text
        ''' as it is, or the mapping stops lining up with the column.
        ''' </summary>
        <DataField("claimfinanciallevel_id"), DataMember(Name:="ClaimFinancialsLevelId", EmitDefaultValue:=False)>
        Protected m_ClaimFinancialsLevelId As Integer

        ' INDEMNITY

        <DataField("initial_indemnity_reserve"), DataMember(Name:="InitialIndemnityReserve", EmitDefaultValue:=False)>
        Protected m_InitialIndemnityReserve As Decimal

        ''' <summary>
        ''' This is the current indemnity amount, kept beside the initial amount above and the paid
        ''' amount below. Nothing in this class derives one of these from another. Setting
        ''' IndemnityPaid to 500 leaves IndemnityReserve and InitialIndemnityReserve exactly as they
        ''' were.
        ''' </summary>
        <DataField("indemnity_reserve"), DataMember(Name:="IndemnityReserve", EmitDefaultValue:=False)>
        Protected m_IndemnityReserve As Decimal

        <DataField("indemnity_paid"), DataMember(Name:="IndemnityPaid", EmitDefaultValue:=False)>
        Protected m_IndemnityPaid As Decimal

        ' ALAE

        <DataField("initial_alae_reserve"), DataMember(Name:="InitialALAEReserve", EmitDefaultValue:=False)>
        Protected m_InitialALAEReserve As Decimal

        ''' <summary>
        ''' The ALAE group repeats the indemnity layout: an initial reserve, a current reserve and a
        ''' paid amount, each mapped to its own column and each independent of the others.
        ''' </summary>
        <DataField("alae_reserve"), DataMember(Name:="ALAEReserve", EmitDefaultValue:=False)>
        Protected m_ALAEReserve As Decimal

        <DataField("alae_paid"), DataMember(Name:="ALAEPaid", EmitDefaultValue:=False)>
        Protected m_ALAEPaid As Decimal

        ' EXPENSE

        <DataField("initial_expense_reserve"), DataMember(Name:="InitialExpenseReserve", EmitDefaultValue:=False)>
        Protected m_InitialExpenseReserve As Decimal

        ''' <summary>
        ''' Expense uses the same three-part layout. As with every Decimal here, a value of exactly
        ''' 0 is left out of the contract payload and comes back as 0 on the reading side.
        ''' </summary>
        <DataField("expense_reserve"), DataMember(Name:="ExpenseReserve", EmitDefaultValue:=False)>
        Protected m_ExpenseReserve As Decimal

        <DataField("expense_paid"), DataMember(Name:="ExpensePaid", EmitDefaultValue:=False)>
        Protected m_ExpensePaid As Decimal

        ' EXPENSE RECOVERY

        <DataField("initial_anticipated_expense_recovery"), DataMember(Name:="InitialAnticipatedExpenseRecovery", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedExpenseRecovery As Decimal

        ''' <summary>
        ''' The four recovery categories name their middle value "anticipated" and their last value
        ''' with the bare category name. Otherwise they have the same initial, current and realized
        ''' structure as the reserve categories.
        ''' </summary>
        <DataField("anticipated_expense_recovery"), DataMember(Name:="AnticipatedExpenseRecovery", EmitDefaultValue:=False)>
        Protected m_AnticipatedExpenseRecovery As Decimal

        <DataField("expense_recovery"), DataMember(Name:="ExpenseRecovery", EmitDefaultValue:=False)>
        Protected m_ExpenseRecovery As Decimal

        ' SALVAGE

        <DataField("initial_anticipated_salvage"), DataMember(Name:="InitialAnticipatedSalvage", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedSalvage As Decimal

        <DataField("anticipated_salvage"), DataMember(Name:="AnticipatedSalvage", EmitDefaultValue:=False)>
        Protected m_AnticipatedSalvage As Decimal

        ''' <summary>
        ''' The realized salvage amount is stored independently of AnticipatedSalvage. A salvage of
        ''' 300 against an anticipated 1000 is kept as two separate numbers, and no remainder is
        ''' stored or computed.
        ''' </summary>
        <DataField("salvage"), DataMember(Name:="Salvage", EmitDefaultValue:=False)>
        Protected m_Salvage As Decimal

        ' SUBRO

        <DataField("initial_anticipated_subro"), DataMember(Name:="InitialAnticipatedSubro", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedSubro As Decimal

        <DataField("anticipated_subro"), DataMember(Name:="AnticipatedSubro", EmitDefaultValue:=False)>
        Protected m_AnticipatedSubro As Decimal

        <DataField("subro"), DataMember(Name:="Subro", EmitDefaultValue:=False)>
        Protected m_Subro As Decimal

        ' OTHER RECOVERY

        <DataField("initial_anticipated_other_recovery"), DataMember(Name:="InitialAnticipatedOtherRecovery", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedOtherRecovery As Decimal

        <DataField("anticipated_other_recovery"), DataMember(Name:="AnticipatedOtherRecovery", EmitDefaultValue:=False)>
        Protected m_AnticipatedOtherRecovery As Decimal

        ''' <summary>
        ''' This is the last field with a DataField attribute. Every field below it carries only
        ''' DataMember.
        ''' </summary>
        <DataField("other_recovery"), DataMember(Name:="OtherRecovery", EmitDefaultValue:=False)>
        Protected m_OtherRecovery As Decimal

        ''' <summary>
        ''' From here down the fields travel in the data contract but have no DataField column name
        ''' for the table mapping. There are seven Suit amounts, each with a matching SuitUsed flag,
        ''' one pair for each category. They appear in no fixed order, so look a pair up by name
        ''' rather than by position.
        ''' </summary>
        <DataMember(Name:="InitialExpenseReserveSuit", EmitDefaultValue:=False)>
        Protected m_InitialExpenseReserveSuit As Decimal

        ''' <summary>
        ''' Because False is the Boolean default, an unset flag is left out of the payload entirely,
        ''' and a receiver cannot tell an omitted flag from an explicit False. The same holds for a
        ''' 0 amount. Setting InitialExpenseReserveSuit to 0 with InitialExpenseReserveSuitUsed True
        ''' writes only the flag.
        ''' </summary>
        <DataMember(Name:="InitialExpenseReserveSuitUsed", EmitDefaultValue:=False)>
        Protected m_InitialExpenseReserveSuitUsed As Boolean

        <DataMember(Name:="InitialIndemnityReserveSuitUsed", EmitDefaultValue:=False)>
        Protected m_InitialIndemnityReserveSuitUsed As Boolean

        <DataMember(Name:="InitialIndemnityReserveSuit", EmitDefaultValue:=False)>
        Protected m_InitialIndemnityReserveSuit As Decimal

        <DataMember(Name:="InitialALAEReserveSuit", EmitDefaultValue:=False)>
        Protected m_InitialALAEReserveSuit As Decimal

        <DataMember(Name:="InitialAnticipatedSalvageSuit", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedSalvageSuit As Decimal

        <DataMember(Name:="InitialAnticipatedSubroSuitUsed", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedSubroSuitUsed As Boolean

        <DataMember(Name:="InitialAnticipatedSubroSuit", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedSubroSuit As Decimal

        <DataMember(Name:="InitialAnticipatedExpenseRecoverySuitUsed", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedExpenseRecoverySuitUsed As Boolean

        <DataMember(Name:="InitialAnticipatedExpenseRecoverySuit", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedExpenseRecoverySuit As Decimal

        <DataMember(Name:="InitialAnticipatedOtherRecoverySuitUsed", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedOtherRecoverySuitUsed As Boolean

        <DataMember(Name:="InitialAnticipatedOtherRecoverySuit", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedOtherRecoverySuit As Decimal

        <DataMember(Name:="InitialALAEReserveSuitUsed", EmitDefaultValue:=False)>
        Protected m_InitialALAEReserveSuitUsed As Boolean

        <DataMember(Name:="InitialAnticipatedSalvageSuitUsed", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedSalvageSuitUsed As Boolean

        ''' <summary>
        ''' The Represented set mirrors the Suit set: seven amount-and-flag pairs, one per category.
        ''' Nothing in this class reads any flag, so setting or clearing a flag never changes or
        ''' resets its amount.
        ''' </summary>
        <DataMember(Name:="InitialExpenseReserveRepresented", EmitDefaultValue:=False)>
        Protected m_InitialExpenseReserveRepresented As Decimal

        <DataMember(Name:="InitialExpenseReserveRepresentedUsed", EmitDefaultValue:=False)>
        Protected m_InitialExpenseReserveRepresentedUsed As Boolean

        <DataMember(Name:="InitialIndemnityReserveRepresentedUsed", EmitDefaultValue:=False)>
        Protected m_InitialIndemnityReserveRepresentedUsed As Boolean

        <DataMember(Name:="InitialIndemnityReserveRepresented", EmitDefaultValue:=False)>
        Protected m_InitialIndemnityReserveRepresented As Decimal

        <DataMember(Name:="InitialALAEReserveRepresented", EmitDefaultValue:=False)>
        Protected m_InitialALAEReserveRepresented As Decimal

        <DataMember(Name:="InitialAnticipatedSalvageRepresented", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedSalvageRepresented As Decimal

        <DataMember(Name:="InitialAnticipatedSubroRepresentedUsed", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedSubroRepresentedUsed As Boolean

        <DataMember(Name:="InitialAnticipatedSubroRepresented", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedSubroRepresented As Decimal

        <DataMember(Name:="InitialAnticipatedExpenseRecoveryRepresentedUsed", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedExpenseRecoveryRepresentedUsed As Boolean

        <DataMember(Name:="InitialAnticipatedExpenseRecoveryRepresented", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedExpenseRecoveryRepresented As Decimal

        <DataMember(Name:="InitialAnticipatedOtherRecoveryRepresentedUsed", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedOtherRecoveryRepresentedUsed As Boolean

        <DataMember(Name:="InitialAnticipatedOtherRecoveryRepresented", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedOtherRecoveryRepresented As Decimal

        <DataMember(Name:="InitialALAEReserveRepresentedUsed", EmitDefaultValue:=False)>
        Protected m_InitialALAEReserveRepresentedUsed As Boolean

        <DataMember(Name:="InitialAnticipatedSalvageRepresentedUsed", EmitDefaultValue:=False)>
        Protected m_InitialAnticipatedSalvageRepresentedUsed As Boolean

        ''' <summary>
        ''' The seven notes, one per category, are the only reference-typed fields and the only
        ''' fields the serialization callbacks change. The constructor does not set them, so they
        ''' stay Nothing until the object has passed through serialization or deserialization.
        ''' </summary>
        <DataMember(Name:="IndemnityNote", EmitDefaultValue:=False)>
        Protected m_IndemnityNote As String

        <DataMember(Name:="ALAENote", EmitDefaultValue:=False)>
        Protected m_ALAENote As String

        <DataMember(Name:="ExpenseNote", EmitDefaultValue:=False)>
        Protected m_ExpenseNote As String

        <DataMember(Name:="ExpenseRecoveryNote", EmitDefaultValue:=False)>
        Protected m_ExpenseRecoveryNote As String

        <DataMember(Name:="SalvageNote", EmitDefaultValue:=False)>
        Protected m_SalvageNote As String

        <DataMember(Name:="SubroNote", EmitDefaultValue:=False)>
        Protected m_SubroNote As String

        <DataMember(Name:="OtherRecoveryNote", EmitDefaultValue:=False)>
        Protected m_OtherRecoveryNote As String

#End Region

#Region "Constructor"

        ''' <summary>
        ''' None of the fields here has an initializer, and the constructor adds no step after the
        ''' base constructor. A new instance therefore starts with every amount at 0, every flag
        ''' False and every note Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region "Serialization Event Handlers"

        ''' <summary>
        ''' This runs just before the serializer reads the fields. Turning empty or whitespace-only
        ''' notes into Nothing lets EmitDefaultValue:=False drop them, so a note of three spaces is
        ''' not written at all. The change is made on the live object, which is why
        ''' OnSerializedMethod has to run afterwards to put a string back.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' String.IsNullOrWhiteSpace is true for Nothing, for "" and for text made only of
            ' white-space characters. A note with any visible character, even one padded with
            ' spaces, is written unchanged, padding included.
            If String.IsNullOrWhiteSpace(Me.m_IndemnityNote) Then
                Me.m_IndemnityNote = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_ALAENote) Then
                Me.m_ALAENote = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_ExpenseNote) Then
                Me.m_ExpenseNote = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_ExpenseRecoveryNote) Then
                Me.m_ExpenseRecoveryNote = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_SalvageNote) Then
                Me.m_SalvageNote = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_SubroNote) Then
                Me.m_SubroNote = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_OtherRecoveryNote) Then
                Me.m_OtherRecoveryNote = Nothing
            End If
        End Sub

        ''' <summary>
        ''' This runs once writing has finished and puts String.Empty back wherever the note is
        ''' Nothing. The original blank text is not kept, so a note of "   " comes out of a
        ''' serialize call as "". A note that was Nothing before serializing also ends up as
        ''' String.Empty, so serializing a fresh object changes its notes.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Each of the seven checks touches only its own field. Adding a note field means
            ' adding a matching block to all three callbacks, or the new note will behave
            ' differently from the rest.
            If Me.m_IndemnityNote Is Nothing Then
                Me.m_IndemnityNote = String.Empty
            End If
            If Me.m_ALAENote Is Nothing Then
                Me.m_ALAENote = String.Empty
            End If
            If Me.m_ExpenseNote Is Nothing Then
                Me.m_ExpenseNote = String.Empty
            End If
            If Me.m_ExpenseRecoveryNote Is Nothing Then
                Me.m_ExpenseRecoveryNote = String.Empty
            End If
            If Me.m_SalvageNote Is Nothing Then
                Me.m_SalvageNote = String.Empty
            End If
            If Me.m_SubroNote Is Nothing Then
                Me.m_SubroNote = String.Empty
            End If
            If Me.m_OtherRecoveryNote Is Nothing Then
                Me.m_OtherRecoveryNote = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' This runs after the serializer has filled the fields. A note that was blank when written
        ''' was omitted, and the contract serializer does not run the constructor, so the field
        ''' arrives as Nothing. Replacing it with String.Empty means every note reads as a real
        ''' string after deserialization.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The order of these checks does not matter. A note that arrived with text, including
            ' text that is only spaces from a sender that did not blank it, is left as received.
            If Me.m_IndemnityNote Is Nothing Then
                Me.m_IndemnityNote = String.Empty
            End If
            If Me.m_ALAENote Is Nothing Then
                Me.m_ALAENote = String.Empty
            End If
            If Me.m_ExpenseNote Is Nothing Then
                Me.m_ExpenseNote = String.Empty
            End If
            If Me.m_ExpenseRecoveryNote Is Nothing Then
                Me.m_ExpenseRecoveryNote = String.Empty
            End If
            If Me.m_SalvageNote Is Nothing Then
                Me.m_SalvageNote = String.Empty
            End If
            If Me.m_SubroNote Is Nothing Then
                Me.m_SubroNote = String.Empty
            End If
            If Me.m_OtherRecoveryNote Is Nothing Then
                Me.m_OtherRecoveryNote = String.Empty
            End If
        End Sub

#End Region

#Region "Properties"

        ' LOOKUPS

        Public Property ClaimControlId() As Integer
            Get
                ' Getters return the backing field directly with no conversion. Only the note
                ' getters can return Nothing, and only before a serialization callback has run.
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                ' Setters never assign the field themselves. They pass the backing field, the new
                ' value, the property name as a string literal and True to the inherited
                ' SetFieldValue. Each literal is the property's own name, so a renamed property
                ' needs its literal changed to keep the two in step.
                Me.SetFieldValue(Of Integer)(Me.m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimFinancialsNum() As Integer
            Get
                Return Me.m_ClaimFinancialsNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimFinancialsNum, value, "ClaimFinancialsNum", True)
            End Set
        End Property

        Public Property ClaimFinancialsLevelId() As Integer
            Get
                ' This is returned exactly as stored. The class has no lookup or check against any
                ' level list, so any Integer set here is kept.
                Return Me.m_ClaimFinancialsLevelId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimFinancialsLevelId, value, "ClaimFinancialsLevelId", True)
            End Set
        End Property

        ' INDEMNITY

        Public Property InitialIndemnityReserve() As Decimal
            Get
                ' The initial amounts have ordinary setters, like the current amounts. Nothing
                ' here stops an initial reserve from being changed after it was first set, or from
                ' differing from the current reserve.
                Return Me.m_InitialIndemnityReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialIndemnityReserve, value, "InitialIndemnityReserve", True)
            End Set
        End Property

        Public Property IndemnityReserve() As Decimal
            Get
                Return Me.m_IndemnityReserve
            End Get
            Set(ByVal value As Decimal)
                ' The current reserve can be set to any Decimal, including a negative one or a
                ' value above the initial reserve, because the setter passes it on without
                ' comparing it to anything.
                Me.SetFieldValue(Of Decimal)(Me.m_IndemnityReserve, value, "IndemnityReserve", True)
            End Set
        End Property

        Public Property IndemnityPaid() As Decimal
            Get
                Return Me.m_IndemnityPaid
            End Get
            Set(ByVal value As Decimal)
                ' Paid is not checked against the reserve. A paid amount of 1500 against a reserve
                ' of 1000 is stored as given, and neither value is adjusted.
                Me.SetFieldValue(Of Decimal)(Me.m_IndemnityPaid, value, "IndemnityPaid", True)
            End Set
        End Property

        ' ALAE

        Public Property InitialALAEReserve() As Decimal
            Get
                Return Me.m_InitialALAEReserve
            End Get
            Set(ByVal value As Decimal)
                ' Setting InitialALAEReserve does not copy into ALAEReserve. A caller that wants
                ' both to start equal has to set each one.
                Me.SetFieldValue(Of Decimal)(Me.m_InitialALAEReserve, value, "InitialALAEReserve", True)
            End Set
        End Property

        Public Property ALAEReserve() As Decimal
            Get
                Return Me.m_ALAEReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_ALAEReserve, value, "ALAEReserve", True)
            End Set
        End Property

        Public Property ALAEPaid() As Decimal
            Get
                Return Me.m_ALAEPaid
            End Get
            Set(ByVal value As Decimal)
                ' This is the last ALAE setter. As with the others, the name passed is the
                ' property's own name, ALAEPaid, and it matches the contract member name.
                Me.SetFieldValue(Of Decimal)(Me.m_ALAEPaid, value, "ALAEPaid", True)
            End Set
        End Property

        ' EXPENSE

        Public Property InitialExpenseReserve() As Decimal
            Get
                Return Me.m_InitialExpenseReserve
            End Get
            Set(ByVal value As Decimal)
                ' The expense setters follow the same pattern. A change to InitialExpenseReserve
                ' leaves the Suit and Represented initial expense amounts untouched.
                Me.SetFieldValue(Of Decimal)(Me.m_InitialExpenseReserve, value, "InitialExpenseReserve", True)
            End Set
        End Property

        Public Property ExpenseReserve() As Decimal
            Get
                Return Me.m_ExpenseReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_ExpenseReserve, value, "ExpenseReserve", True)
            End Set
        End Property

        Public Property ExpensePaid() As Decimal
            Get
                Return Me.m_ExpensePaid
            End Get
            Set(ByVal value As Decimal)
                ' ExpensePaid is independent of ExpenseReserve. Recording a payment here does not
                ' reduce the reserve.
                Me.SetFieldValue(Of Decimal)(Me.m_ExpensePaid, value, "ExpensePaid", True)
            End Set
        End Property

        ' EXPENSE RECOVERY

        Public Property InitialAnticipatedExpenseRecovery() As Decimal
            Get
                Return Me.m_InitialAnticipatedExpenseRecovery
            End Get
            Set(ByVal value As Decimal)
                ' The recovery initials are anticipated amounts. They are stored as given and are
                ' not compared with the realized ExpenseRecovery.
                Me.SetFieldValue(Of Decimal)(Me.m_InitialAnticipatedExpenseRecovery, value, "InitialAnticipatedExpenseRecovery", True)
            End Set
        End Property

        Public Property AnticipatedExpenseRecovery() As Decimal
            Get
                Return Me.m_AnticipatedExpenseRecovery
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_AnticipatedExpenseRecovery, value, "AnticipatedExpenseRecovery", True)
            End Set
        End Property

        Public Property ExpenseRecovery() As Decimal
            Get
                Return Me.m_ExpenseRecovery
            End Get
            Set(ByVal value As Decimal)
                ' The realized expense recovery is kept apart from the anticipated value. A
                ' recovery of 200 against an anticipated 500 leaves both figures as entered, and
                ' no difference is computed.
                Me.SetFieldValue(Of Decimal)(Me.m_ExpenseRecovery, value, "ExpenseRecovery", True)
            End Set
        End Property

        ' SALVAGE

        Public Property InitialAnticipatedSalvage() As Decimal
            Get
                Return Me.m_InitialAnticipatedSalvage
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialAnticipatedSalvage, value, "InitialAnticipatedSalvage", True)
            End Set
        End Property

        Public Property AnticipatedSalvage() As Decimal
            Get
                Return Me.m_AnticipatedSalvage
            End Get
            Set(ByVal value As Decimal)
                ' AnticipatedSalvage can be changed freely. InitialAnticipatedSalvage keeps
                ' whatever value it was last given.
                Me.SetFieldValue(Of Decimal)(Me.m_AnticipatedSalvage, value, "AnticipatedSalvage", True)
            End Set
        End Property

        Public Property Salvage() As Decimal
            Get
                Return Me.m_Salvage
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_Salvage, value, "Salvage", True)
            End Set
        End Property

        ' SUBRO

        Public Property InitialAnticipatedSubro() As Decimal
            Get
                Return Me.m_InitialAnticipatedSubro
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialAnticipatedSubro, value, "InitialAnticipatedSubro", True)
            End Set
        End Property

        Public Property AnticipatedSubro() As Decimal
            Get
                Return Me.m_AnticipatedSubro
            End Get
            Set(ByVal value As Decimal)
                ' Subro has the same three values. The anticipated amount and the realized Subro
                ' amount are set and read separately.
                Me.SetFieldValue(Of Decimal)(Me.m_AnticipatedSubro, value, "AnticipatedSubro", True)
            End Set
        End Property

        Public Property Subro() As Decimal
            Get
                Return Me.m_Subro
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_Subro, value, "Subro", True)
            End Set
        End Property

        ' OTHER RECOVERY

        Public Property InitialAnticipatedOtherRecovery() As Decimal
            Get
                Return Me.m_InitialAnticipatedOtherRecovery
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialAnticipatedOtherRecovery, value, "InitialAnticipatedOtherRecovery", True)
            End Set
        End Property

        Public Property AnticipatedOtherRecovery() As Decimal
            Get
                Return Me.m_AnticipatedOtherRecovery
            End Get
            Set(ByVal value As Decimal)
                ' Other recovery completes the seven categories. Its setters, like all the others,
                ' go through SetFieldValue with the property name.
                Me.SetFieldValue(Of Decimal)(Me.m_AnticipatedOtherRecovery, value, "AnticipatedOtherRecovery", True)
            End Set
        End Property

        Public Property OtherRecovery() As Decimal
            Get
                Return Me.m_OtherRecovery
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_OtherRecovery, value, "OtherRecovery", True)
            End Set
        End Property

        ''' <summary>
        ''' The Suit amounts are carried in the contract only. Setting one here does not touch
        ''' InitialExpenseReserve or any other DataField-mapped amount.
        ''' </summary>
        Public Property InitialExpenseReserveSuit() As Decimal
            Get
                Return Me.m_InitialExpenseReserveSuit
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialExpenseReserveSuit, value, "InitialExpenseReserveSuit", True)
            End Set
        End Property

        ''' <summary>
        ''' The SuitUsed flag and its amount are set independently. Setting the flag False does not
        ''' zero InitialExpenseReserveSuit, so a caller that wants both cleared has to clear each
        ''' one.
        ''' </summary>
        Public Property InitialExpenseReserveSuitUsed() As Boolean
            Get
                Return Me.m_InitialExpenseReserveSuitUsed
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_InitialExpenseReserveSuitUsed, value, "InitialExpenseReserveSuitUsed", True)
            End Set
        End Property

        Public Property InitialIndemnityReserveSuitUsed() As Boolean
            Get
                Return Me.m_InitialIndemnityReserveSuitUsed
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_InitialIndemnityReserveSuitUsed, value, "InitialIndemnityReserveSuitUsed", True)
            End Set
        End Property

        Public Property InitialIndemnityReserveSuit() As Decimal
            Get
                Return Me.m_InitialIndemnityReserveSuit
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialIndemnityReserveSuit, value, "InitialIndemnityReserveSuit", True)
            End Set
        End Property

        Public Property InitialALAEReserveSuit() As Decimal
            Get
                Return Me.m_InitialALAEReserveSuit
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialALAEReserveSuit, value, "InitialALAEReserveSuit", True)
            End Set
        End Property

        Public Property InitialAnticipatedSalvageSuit() As Decimal
            Get
                Return Me.m_InitialAnticipatedSalvageSuit
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialAnticipatedSalvageSuit, value, "InitialAnticipatedSalvageSuit", True)
            End Set
        End Property

        Public Property InitialAnticipatedSubroSuitUsed() As Boolean
            Get
                Return Me.m_InitialAnticipatedSubroSuitUsed
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_InitialAnticipatedSubroSuitUsed, value, "InitialAnticipatedSubroSuitUsed", True)
            End Set
        End Property

        ''' <summary>
        ''' A Suit amount of 0 and an absent amount look the same to a receiver, because 0 is
        ''' omitted on write. Only the matching Used flag can mark that a 0 was meant.
        ''' </summary>
        Public Property InitialAnticipatedSubroSuit() As Decimal
            Get
                Return Me.m_InitialAnticipatedSubroSuit
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialAnticipatedSubroSuit, value, "InitialAnticipatedSubroSuit", True)
            End Set
        End Property

        Public Property InitialAnticipatedExpenseRecoverySuitUsed() As Boolean
            Get
                Return Me.m_InitialAnticipatedExpenseRecoverySuitUsed
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_InitialAnticipatedExpenseRecoverySuitUsed, value, "InitialAnticipatedExpenseRecoverySuitUsed", True)
            End Set
        End Property

        Public Property InitialAnticipatedExpenseRecoverySuit() As Decimal
            Get
                Return Me.m_InitialAnticipatedExpenseRecoverySuit
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialAnticipatedExpenseRecoverySuit, value, "InitialAnticipatedExpenseRecoverySuit", True)
            End Set
        End Property

        Public Property InitialAnticipatedOtherRecoverySuitUsed() As Boolean
            Get
                Return Me.m_InitialAnticipatedOtherRecoverySuitUsed
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_InitialAnticipatedOtherRecoverySuitUsed, value, "InitialAnticipatedOtherRecoverySuitUsed", True)
            End Set
        End Property

        Public Property InitialAnticipatedOtherRecoverySuit() As Decimal
            Get
                Return Me.m_InitialAnticipatedOtherRecoverySuit
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialAnticipatedOtherRecoverySuit, value, "InitialAnticipatedOtherRecoverySuit", True)
            End Set
        End Property

        Public Property InitialALAEReserveSuitUsed() As Boolean
            Get
                Return Me.m_InitialALAEReserveSuitUsed
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_InitialALAEReserveSuitUsed, value, "InitialALAEReserveSuitUsed", True)
            End Set
        End Property

        Public Property InitialAnticipatedSalvageSuitUsed() As Boolean
            Get
                Return Me.m_InitialAnticipatedSalvageSuitUsed
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_InitialAnticipatedSalvageSuitUsed, value, "InitialAnticipatedSalvageSuitUsed", True)
            End Set
        End Property

        ''' <summary>
        ''' The Represented amounts follow the same rules as the Suit amounts. They are
        ''' contract-only, unchecked, and independent of their Used flag.
        ''' </summary>
        Public Property InitialExpenseReserveRepresented() As Decimal
            Get
                Return Me.m_InitialExpenseReserveRepresented
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialExpenseReserveRepresented, value, "InitialExpenseReserveRepresented", True)
            End Set
        End Property

        ''' <summary>
        ''' An unset Used flag is omitted from the payload, so a reader receives False whether the
        ''' sender set it False or never set it.
        ''' </summary>
        Public Property InitialExpenseReserveRepresentedUsed() As Boolean
            Get
                Return Me.m_InitialExpenseReserveRepresentedUsed
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_InitialExpenseReserveRepresentedUsed, value, "InitialExpenseReserveRepresentedUsed", True)
            End Set
        End Property

        Public Property InitialIndemnityReserveRepresentedUsed() As Boolean
            Get
                Return Me.m_InitialIndemnityReserveRepresentedUsed
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_InitialIndemnityReserveRepresentedUsed, value, "InitialIndemnityReserveRepresentedUsed", True)
            End Set
        End Property

        Public Property InitialIndemnityReserveRepresented() As Decimal
            Get
                Return Me.m_InitialIndemnityReserveRepresented
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialIndemnityReserveRepresented, value, "InitialIndemnityReserveRepresented", True)
            End Set
        End Property

        Public Property InitialALAEReserveRepresented() As Decimal
            Get
                Return Me.m_InitialALAEReserveRepresented
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialALAEReserveRepresented, value, "InitialALAEReserveRepresented", True)
            End Set
        End Property

        Public Property InitialAnticipatedSalvageRepresented() As Decimal
            Get
                Return Me.m_InitialAnticipatedSalvageRepresented
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialAnticipatedSalvageRepresented, value, "InitialAnticipatedSalvageRepresented", True)
            End Set
        End Property

        Public Property InitialAnticipatedSubroRepresentedUsed() As Boolean
            Get
                Return Me.m_InitialAnticipatedSubroRepresentedUsed
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_InitialAnticipatedSubroRepresentedUsed, value, "InitialAnticipatedSubroRepresentedUsed", True)
            End Set
        End Property

        Public Property InitialAnticipatedSubroRepresented() As Decimal
            Get
                Return Me.m_InitialAnticipatedSubroRepresented
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialAnticipatedSubroRepresented, value, "InitialAnticipatedSubroRepresented", True)
            End Set
        End Property

        Public Property InitialAnticipatedExpenseRecoveryRepresentedUsed() As Boolean
            Get
                Return Me.m_InitialAnticipatedExpenseRecoveryRepresentedUsed
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_InitialAnticipatedExpenseRecoveryRepresentedUsed, value, "InitialAnticipatedExpenseRecoveryRepresentedUsed", True)
            End Set
        End Property

        ''' <summary>
        ''' Like every Represented amount, this one is not linked to
        ''' InitialAnticipatedExpenseRecovery. The two can hold different values for the same
        ''' category.
        ''' </summary>
        Public Property InitialAnticipatedExpenseRecoveryRepresented() As Decimal
            Get
                Return Me.m_InitialAnticipatedExpenseRecoveryRepresented
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialAnticipatedExpenseRecoveryRepresented, value, "InitialAnticipatedExpenseRecoveryRepresented", True)
            End Set
        End Property

        Public Property InitialAnticipatedOtherRecoveryRepresentedUsed() As Boolean
            Get
                Return Me.m_InitialAnticipatedOtherRecoveryRepresentedUsed
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_InitialAnticipatedOtherRecoveryRepresentedUsed, value, "InitialAnticipatedOtherRecoveryRepresentedUsed", True)
            End Set
        End Property

        Public Property InitialAnticipatedOtherRecoveryRepresented() As Decimal
            Get
                Return Me.m_InitialAnticipatedOtherRecoveryRepresented
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InitialAnticipatedOtherRecoveryRepresented, value, "InitialAnticipatedOtherRecoveryRepresented", True)
            End Set
        End Property

        Public Property InitialALAEReserveRepresentedUsed() As Boolean
            Get
                Return Me.m_InitialALAEReserveRepresentedUsed
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_InitialALAEReserveRepresentedUsed, value, "InitialALAEReserveRepresentedUsed", True)
            End Set
        End Property

        Public Property InitialAnticipatedSalvageRepresentedUsed() As Boolean
            Get
                Return Me.m_InitialAnticipatedSalvageRepresentedUsed
            End Get
            Set(ByVal value As Boolean)
                ' This is the last flag setter. The seven Represented flags, like the seven Suit
                ' flags, have no effect on any other member of this class.
                Me.SetFieldValue(Of Boolean)(Me.m_InitialAnticipatedSalvageRepresentedUsed, value, "InitialAnticipatedSalvageRepresentedUsed", True)
            End Set
        End Property

        Public Property IndemnityNote() As String
            Get
                ' This can return Nothing on a freshly built instance, but returns "" once the
                ' object has been serialized or deserialized with an empty note.
                Return Me.m_IndemnityNote
            End Get
            Set(ByVal value As String)
                ' The setter accepts Nothing, "" or whitespace and stores it as given. Blank text
                ' is only normalised by the serialization callbacks, first to Nothing and then to
                ' String.Empty.
                Me.SetFieldValue(Of String)(Me.m_IndemnityNote, value, "IndemnityNote", True)
            End Set
        End Property

        Public Property ALAENote() As String
            Get
                Return Me.m_ALAENote
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_ALAENote, value, "ALAENote", True)
            End Set
        End Property

        Public Property ExpenseNote() As String
            Get
                Return Me.m_ExpenseNote
            End Get
            Set(ByVal value As String)
                ' The expense note is independent of the expense recovery note. Each has its own
                ' field, its own contract member and its own block in each callback.
                Me.SetFieldValue(Of String)(Me.m_ExpenseNote, value, "ExpenseNote", True)
            End Set
        End Property

        Public Property ExpenseRecoveryNote() As String
            Get
                Return Me.m_ExpenseRecoveryNote
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_ExpenseRecoveryNote, value, "ExpenseRecoveryNote", True)
            End Set
        End Property

        Public Property SalvageNote() As String
            Get
                Return Me.m_SalvageNote
            End Get
            Set(ByVal value As String)
                ' A salvage note made only of tab or space characters counts as blank. It is not
                ' written and reads back as "".
                Me.SetFieldValue(Of String)(Me.m_SalvageNote, value, "SalvageNote", True)
            End Set
        End Property

        Public Property SubroNote() As String
            Get
                Return Me.m_SubroNote
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_SubroNote, value, "SubroNote", True)
            End Set
        End Property

        Public Property OtherRecoveryNote() As String
            Get
                Return Me.m_OtherRecoveryNote
            End Get
            Set(ByVal value As String)
                ' OtherRecoveryNote works like the other six notes. A whitespace-only value set
                ' here is written as if absent, and after a serialize or deserialize cycle it
                ' reads as String.Empty.
                Me.SetFieldValue(Of String)(Me.m_OtherRecoveryNote, value, "OtherRecoveryNote", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
