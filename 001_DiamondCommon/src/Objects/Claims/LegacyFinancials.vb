' Carries a claim's financial figures as a flat data contract with no logic of its own: each
' property reads or writes its protected field directly, with no validation and no arithmetic
' between members. The amounts form three reserve lines (indemnity, ALAE, expense), each with
' initial reserve, current reserve and paid figures, and four recovery lines (ExpenseRecovery,
' Salvage, Subro, OtherRecovery), each with initial anticipated, anticipated and actual figures.
' Seven initial figures also have a suit amount paired with a Used flag, and each line has a note.
' Callers must keep any relation among these numbers.
Namespace Objects.Claims

    ''' <summary>
    ''' Serializable lets the formatter-based serializers copy every field. The DataContract Name
    ''' and Namespace fix the wire identity, so renaming the class leaves peers unaffected only
    ''' while these two strings stay the same.
    ''' </summary>
    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Name:="LegacyFinancials", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LegacyFinancials

#Region " Public Class Member Variables "
#Region " Serialized Member Variables "
        ''' <summary>
        ''' Zero is the Integer default, so with EmitDefaultValue False a level id of 0 is not
        ''' written; a reader gets 0 back only because an absent member also yields 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimFinancialsLevelId", EmitDefaultValue:=False)> _
        Protected m_ClaimFinancialsLevelId As Integer
        ''' <summary>
        ''' Every Decimal member here follows the same rule: an amount of exactly 0 is left out of
        ''' the serialized form, so the wire cannot tell a zero amount from one never set. For
        ''' example, IndemnityPaid = 0D writes nothing and deserializes to 0D.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="InitialIndemnityReserve", EmitDefaultValue:=False)> _
        Protected m_InitialIndemnityReserve As Decimal
        ''' <summary>
        ''' The current indemnity reserve is independent of InitialIndemnityReserve: changing one
        ''' never touches the other.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="IndemnityReserve", EmitDefaultValue:=False)> _
        Protected m_IndemnityReserve As Decimal
        ''' <summary>
        ''' Nothing ties paid to reserve: setting IndemnityPaid to 1200 while IndemnityReserve is
        ''' 1000 stores both as given, and no reserve is reduced.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="IndemnityPaid", EmitDefaultValue:=False)> _
        Protected m_IndemnityPaid As Decimal
        ''' <summary>
        ''' The ALAE line repeats the indemnity pattern of initial reserve, current reserve and paid
        ''' amount, each an independent field.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="InitialALAEReserve", EmitDefaultValue:=False)> _
        Protected m_InitialALAEReserve As Decimal
        <System.Runtime.Serialization.DataMember(Name:="ALAEReserve", EmitDefaultValue:=False)> _
        Protected m_ALAEReserve As Decimal
        ''' <summary>
        ''' ALAEPaid is not subtracted from ALAEReserve anywhere in this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ALAEPaid", EmitDefaultValue:=False)> _
        Protected m_ALAEPaid As Decimal
        ''' <summary>
        ''' The expense line has the same three-part shape. Its suit pair further down
        ''' (InitialExpenseReserveSuit and its Used flag) is stored apart from InitialExpenseReserve
        ''' and is not derived from it.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="InitialExpenseReserve", EmitDefaultValue:=False)> _
        Protected m_InitialExpenseReserve As Decimal
        <System.Runtime.Serialization.DataMember(Name:="ExpenseReserve", EmitDefaultValue:=False)> _
        Protected m_ExpenseReserve As Decimal
        <System.Runtime.Serialization.DataMember(Name:="ExpensePaid", EmitDefaultValue:=False)> _
         Protected m_ExpensePaid As Decimal
        ''' <summary>
        ''' The recovery lines switch to initial anticipated, anticipated and actual amounts, and
        ''' nothing caps the actual recovery at the anticipated one.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="InitialAnticipatedExpenseRecovery", EmitDefaultValue:=False)> _
         Protected m_InitialAnticipatedExpenseRecovery As Decimal
        ''' <summary>
        ''' This value can be written at any time, as can the initial figure above it; neither is
        ''' locked after a first assignment.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AnticipatedExpenseRecovery", EmitDefaultValue:=False)> _
         Protected m_AnticipatedExpenseRecovery As Decimal
        ''' <summary>
        ''' This is the only field in this class that also carries the DataField attribute, with the
        ''' name expense_recovery; every other member relies on DataMember alone.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("expense_recovery")> _
        <System.Runtime.Serialization.DataMember(Name:="ExpenseRecovery", EmitDefaultValue:=False)> _
        Protected m_ExpenseRecovery As Decimal
        ''' <summary>
        ''' Salvage follows the recovery pattern, so an anticipated salvage of 0 and an unset one
        ''' serialize identically.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="InitialAnticipatedSalvage", EmitDefaultValue:=False)> _
         Protected m_InitialAnticipatedSalvage As Decimal
        <System.Runtime.Serialization.DataMember(Name:="AnticipatedSalvage", EmitDefaultValue:=False)> _
         Protected m_AnticipatedSalvage As Decimal
        ''' <summary>
        ''' An actual salvage above AnticipatedSalvage is stored without complaint.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Salvage", EmitDefaultValue:=False)> _
         Protected m_Salvage As Decimal
        ''' <summary>
        ''' The Subro line holds initial anticipated, anticipated and actual amounts, each set
        ''' independently with no check between them.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="InitialAnticipatedSubro", EmitDefaultValue:=False)> _
         Protected m_InitialAnticipatedSubro As Decimal
        <System.Runtime.Serialization.DataMember(Name:="AnticipatedSubro", EmitDefaultValue:=False)> _
         Protected m_AnticipatedSubro As Decimal
        <System.Runtime.Serialization.DataMember(Name:="Subro", EmitDefaultValue:=False)> _
        Protected m_Subro As Decimal
        ''' <summary>
        ''' OtherRecovery completes the four recovery lines with the same three fields.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="InitialAnticipatedOtherRecovery", EmitDefaultValue:=False)> _
         Protected m_InitialAnticipatedOtherRecovery As Decimal
        <System.Runtime.Serialization.DataMember(Name:="AnticipatedOtherRecovery", EmitDefaultValue:=False)> _
         Protected m_AnticipatedOtherRecovery As Decimal
        <System.Runtime.Serialization.DataMember(Name:="OtherRecovery", EmitDefaultValue:=False)> _
        Protected m_OtherRecovery As Decimal
        ''' <summary>
        ''' Suit amounts come in pairs with a Used Boolean, but the two fields are separate: setting
        ''' an amount does not raise its flag, and a False flag is omitted from output. For example,
        ''' InitialExpenseReserveSuit = 250 with the flag left False serializes only the amount.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="InitialExpenseReserveSuit", EmitDefaultValue:=False)> _
        Protected m_InitialExpenseReserveSuit As Decimal
        ''' <summary>
        ''' This flag is declared after its amount here, but the indemnity flag comes before its
        ''' amount. Declaration order does not matter on the wire, because DataContractSerializer
        ''' sorts members without an Order value alphabetically.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="InitialExpenseReserveSuitUsed", EmitDefaultValue:=False)> _
        Protected m_InitialExpenseReserveSuitUsed As Boolean
        <System.Runtime.Serialization.DataMember(Name:="InitialIndemnityReserveSuitUsed", EmitDefaultValue:=False)> _
        Protected m_InitialIndemnityReserveSuitUsed As Boolean
        ''' <summary>
        ''' This is the indemnity suit amount; its flag, declared just above, is read and written
        ''' separately through InitialIndemnityReserveSuitUsed.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="InitialIndemnityReserveSuit", EmitDefaultValue:=False)> _
        Protected m_InitialIndemnityReserveSuit As Decimal
        <System.Runtime.Serialization.DataMember(Name:="InitialALAEReserveSuit", EmitDefaultValue:=False)> _
        Protected m_InitialALAEReserveSuit As Decimal
        ''' <summary>
        ''' The Used flag for this amount is declared at the end of the suit group, and the two are
        ''' linked only by name.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="InitialAnticipatedSalvageSuit", EmitDefaultValue:=False)> _
        Protected m_InitialAnticipatedSalvageSuit As Decimal
        <System.Runtime.Serialization.DataMember(Name:="InitialAnticipatedSubroSuitUsed", EmitDefaultValue:=False)> _
        Protected m_InitialAnticipatedSubroSuitUsed As Boolean
        <System.Runtime.Serialization.DataMember(Name:="InitialAnticipatedSubroSuit", EmitDefaultValue:=False)> _
        Protected m_InitialAnticipatedSubroSuit As Decimal
        <System.Runtime.Serialization.DataMember(Name:="InitialAnticipatedExpenseRecoverySuitUsed", EmitDefaultValue:=False)> _
        Protected m_InitialAnticipatedExpenseRecoverySuitUsed As Boolean
        <System.Runtime.Serialization.DataMember(Name:="InitialAnticipatedExpenseRecoverySuit", EmitDefaultValue:=False)> _
        Protected m_InitialAnticipatedExpenseRecoverySuit As Decimal
        <System.Runtime.Serialization.DataMember(Name:="InitialAnticipatedOtherRecoverySuitUsed", EmitDefaultValue:=False)> _
        Protected m_InitialAnticipatedOtherRecoverySuitUsed As Boolean
        <System.Runtime.Serialization.DataMember(Name:="InitialAnticipatedOtherRecoverySuit", EmitDefaultValue:=False)> _
        Protected m_InitialAnticipatedOtherRecoverySuit As Decimal
        ''' <summary>
        ''' InitialALAEReserveSuitUsed and InitialAnticipatedSalvageSuitUsed come after all the
        ''' other suit fields, away from the amounts they go with.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="InitialALAEReserveSuitUsed", EmitDefaultValue:=False)> _
        Protected m_InitialALAEReserveSuitUsed As Boolean
        <System.Runtime.Serialization.DataMember(Name:="InitialAnticipatedSalvageSuitUsed", EmitDefaultValue:=False)> _
        Protected m_InitialAnticipatedSalvageSuitUsed As Boolean
        ''' <summary>
        ''' The seven notes match the reserve and recovery lines one to one. Their String.Empty
        ''' initializers apply only to instances built with New, because deserialization skips
        ''' initializers and leaves an absent note as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="IndemnityNote", EmitDefaultValue:=False)> _
         Protected m_IndemnityNote As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="ALAENote", EmitDefaultValue:=False)> _
         Protected m_ALAENote As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="ExpenseNote", EmitDefaultValue:=False)> _
         Protected m_ExpenseNote As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="ExpenseRecoveryNote", EmitDefaultValue:=False)> _
        Protected m_ExpenseRecoveryNote As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="SalvageNote", EmitDefaultValue:=False)> _
        Protected m_SalvageNote As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="SubroNote", EmitDefaultValue:=False)> _
        Protected m_SubroNote As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="OtherRecoveryNote", EmitDefaultValue:=False)> _
        Protected m_OtherRecoveryNote As String = String.Empty

#End Region
#End Region

#Region " Public Class Methods "

#End Region

#Region " Public Class Properties "
        ''' <summary>
        ''' This is a pass-through with no range check: negative and zero ids are both stored,
        ''' though a 0 is dropped on serialization.
        ''' </summary>
        Public Property ClaimFinancialsLevelId() As Integer
            Get
                Return m_ClaimFinancialsLevelId
            End Get
            Set(ByVal value As Integer)
                m_ClaimFinancialsLevelId = value
            End Set
        End Property
        ''' <summary>
        ''' Initial figures are ordinary settable properties; nothing freezes them after the first
        ''' assignment, so later writes overwrite the starting value.
        ''' </summary>
        Public Property InitialIndemnityReserve() As Decimal
            Get
                Return m_InitialIndemnityReserve
            End Get
            Set(ByVal value As Decimal)
                m_InitialIndemnityReserve = value
            End Set
        End Property
        ''' <summary>
        ''' Callers that change a reserve must set this property themselves; it is not recomputed
        ''' from the initial or paid amounts.
        ''' </summary>
        Public Property IndemnityReserve() As Decimal
            Get
                Return m_IndemnityReserve
            End Get
            Set(ByVal value As Decimal)
                m_IndemnityReserve = value
            End Set
        End Property
        ''' <summary>
        ''' The value is stored exactly as given, negatives included, and Decimal keeps the scale,
        ''' so 10.50 stays 10.50.
        ''' </summary>
        Public Property IndemnityPaid() As Decimal
            Get
                Return m_IndemnityPaid
            End Get
            Set(ByVal value As Decimal)
                m_IndemnityPaid = value
            End Set
        End Property
        Public Property InitialALAEReserve() As Decimal
            Get
                Return m_InitialALAEReserve
            End Get
            Set(ByVal value As Decimal)
                m_InitialALAEReserve = value
            End Set
        End Property
        Public Property ALAEReserve() As Decimal
            Get
                Return m_ALAEReserve
            End Get
            Set(ByVal value As Decimal)
                m_ALAEReserve = value
            End Set
        End Property
        ''' <summary>
        ''' Like IndemnityPaid, the value is stored as given, so a paid amount larger than
        ''' ALAEReserve is accepted.
        ''' </summary>
        Public Property ALAEPaid() As Decimal
            Get
                Return m_ALAEPaid
            End Get
            Set(ByVal value As Decimal)
                m_ALAEPaid = value
            End Set
        End Property
        Public Property InitialExpenseReserve() As Decimal
            Get
                Return m_InitialExpenseReserve
            End Get
            Set(ByVal value As Decimal)
                m_InitialExpenseReserve = value
            End Set
        End Property
        Public Property ExpenseReserve() As Decimal
            Get
                Return m_ExpenseReserve
            End Get
            Set(ByVal value As Decimal)
                m_ExpenseReserve = value
            End Set
        End Property
        ''' <summary>
        ''' ExpensePaid is independent of ExpenseReserve; callers must reconcile the two.
        ''' </summary>
        Public Property ExpensePaid() As Decimal
            Get
                Return m_ExpensePaid
            End Get
            Set(ByVal value As Decimal)
                m_ExpensePaid = value
            End Set
        End Property
        Public Property InitialAnticipatedExpenseRecovery() As Decimal
            Get
                Return m_InitialAnticipatedExpenseRecovery
            End Get
            Set(ByVal value As Decimal)
                m_InitialAnticipatedExpenseRecovery = value
            End Set
        End Property
        Public Property AnticipatedExpenseRecovery() As Decimal
            Get
                Return m_AnticipatedExpenseRecovery
            End Get
            Set(ByVal value As Decimal)
                m_AnticipatedExpenseRecovery = value
            End Set
        End Property
        ''' <summary>
        ''' The DataField tag on the backing field does not change how this property works: it reads
        ''' and writes m_ExpenseRecovery like every other member.
        ''' </summary>
        Public Property ExpenseRecovery() As Decimal
            Get
                Return m_ExpenseRecovery
            End Get
            Set(ByVal value As Decimal)
                m_ExpenseRecovery = value
            End Set
        End Property
        Public Property InitialAnticipatedSalvage() As Decimal
            Get
                Return m_InitialAnticipatedSalvage
            End Get
            Set(ByVal value As Decimal)
                m_InitialAnticipatedSalvage = value
            End Set
        End Property
        Public Property AnticipatedSalvage() As Decimal
            Get
                Return m_AnticipatedSalvage
            End Get
            Set(ByVal value As Decimal)
                m_AnticipatedSalvage = value
            End Set
        End Property
        ''' <summary>
        ''' Returns the last value set, or 0 on a new or deserialized instance where Salvage was
        ''' never supplied.
        ''' </summary>
        Public Property Salvage() As Decimal
            Get
                Return m_Salvage
            End Get
            Set(ByVal value As Decimal)
                m_Salvage = value
            End Set
        End Property
        Public Property InitialAnticipatedSubro() As Decimal
            Get
                Return m_InitialAnticipatedSubro
            End Get
            Set(ByVal value As Decimal)
                m_InitialAnticipatedSubro = value
            End Set
        End Property
        Public Property AnticipatedSubro() As Decimal
            Get
                Return m_AnticipatedSubro
            End Get
            Set(ByVal value As Decimal)
                m_AnticipatedSubro = value
            End Set
        End Property
        ''' <summary>
        ''' Subro is read and written straight through; AnticipatedSubro and InitialAnticipatedSubro
        ''' are never consulted.
        ''' </summary>
        Public Property Subro() As Decimal
            Get
                Return m_Subro
            End Get
            Set(ByVal value As Decimal)
                m_Subro = value
            End Set
        End Property
        Public Property InitialAnticipatedOtherRecovery() As Decimal
            Get
                Return m_InitialAnticipatedOtherRecovery
            End Get
            Set(ByVal value As Decimal)
                m_InitialAnticipatedOtherRecovery = value
            End Set
        End Property
        Public Property AnticipatedOtherRecovery() As Decimal
            Get
                Return m_AnticipatedOtherRecovery
            End Get
            Set(ByVal value As Decimal)
                m_AnticipatedOtherRecovery = value
            End Set
        End Property
        Public Property OtherRecovery() As Decimal
            Get
                Return m_OtherRecovery
            End Get
            Set(ByVal value As Decimal)
                m_OtherRecovery = value
            End Set
        End Property
        ''' <summary>
        ''' A suit amount alone does not say whether it applies, because 0 can mean either an unset
        ''' amount or a real zero; check the matching Used property.
        ''' </summary>
        Public Property InitialExpenseReserveSuit() As Decimal
            Get
                Return m_InitialExpenseReserveSuit
            End Get
            Set(ByVal value As Decimal)
                m_InitialExpenseReserveSuit = value
            End Set
        End Property
        ''' <summary>
        ''' False is both the default and the omitted value, so a reader cannot tell a cleared flag
        ''' from one never sent.
        ''' </summary>
        Public Property InitialExpenseReserveSuitUsed() As Boolean
            Get
                Return m_InitialExpenseReserveSuitUsed
            End Get
            Set(ByVal value As Boolean)
                m_InitialExpenseReserveSuitUsed = value
            End Set
        End Property
        Public Property InitialIndemnityReserveSuitUsed() As Boolean
            Get
                Return m_InitialIndemnityReserveSuitUsed
            End Get
            Set(ByVal value As Boolean)
                m_InitialIndemnityReserveSuitUsed = value
            End Set
        End Property
        ''' <summary>
        ''' Setting this does not change InitialIndemnityReserveSuitUsed; callers must set both when
        ''' a suit amount applies.
        ''' </summary>
        Public Property InitialIndemnityReserveSuit() As Decimal
            Get
                Return m_InitialIndemnityReserveSuit
            End Get
            Set(ByVal value As Decimal)
                m_InitialIndemnityReserveSuit = value
            End Set
        End Property
        Public Property InitialALAEReserveSuit() As Decimal
            Get
                Return m_InitialALAEReserveSuit
            End Get
            Set(ByVal value As Decimal)
                m_InitialALAEReserveSuit = value
            End Set
        End Property
        Public Property InitialAnticipatedSalvageSuit() As Decimal
            Get
                Return m_InitialAnticipatedSalvageSuit
            End Get
            Set(ByVal value As Decimal)
                m_InitialAnticipatedSalvageSuit = value
            End Set
        End Property
        Public Property InitialAnticipatedSubroSuitUsed() As Boolean
            Get
                Return m_InitialAnticipatedSubroSuitUsed
            End Get
            Set(ByVal value As Boolean)
                m_InitialAnticipatedSubroSuitUsed = value
            End Set
        End Property
        Public Property InitialAnticipatedSubroSuit() As Decimal
            Get
                Return m_InitialAnticipatedSubroSuit
            End Get
            Set(ByVal value As Decimal)
                m_InitialAnticipatedSubroSuit = value
            End Set
        End Property
        Public Property InitialAnticipatedExpenseRecoverySuitUsed() As Boolean
            Get
                Return m_InitialAnticipatedExpenseRecoverySuitUsed
            End Get
            Set(ByVal value As Boolean)
                m_InitialAnticipatedExpenseRecoverySuitUsed = value
            End Set
        End Property
        Public Property InitialAnticipatedExpenseRecoverySuit() As Decimal
            Get
                Return m_InitialAnticipatedExpenseRecoverySuit
            End Get
            Set(ByVal value As Decimal)
                m_InitialAnticipatedExpenseRecoverySuit = value
            End Set
        End Property
        Public Property InitialAnticipatedOtherRecoverySuitUsed() As Boolean
            Get
                Return m_InitialAnticipatedOtherRecoverySuitUsed
            End Get
            Set(ByVal value As Boolean)
                m_InitialAnticipatedOtherRecoverySuitUsed = value
            End Set
        End Property
        Public Property InitialAnticipatedOtherRecoverySuit() As Decimal
            Get
                Return m_InitialAnticipatedOtherRecoverySuit
            End Get
            Set(ByVal value As Decimal)
                m_InitialAnticipatedOtherRecoverySuit = value
            End Set
        End Property
        ''' <summary>
        ''' This flag pairs with InitialALAEReserveSuit by name only; neither property reads the
        ''' other.
        ''' </summary>
        Public Property InitialALAEReserveSuitUsed() As Boolean
            Get
                Return m_InitialALAEReserveSuitUsed
            End Get
            Set(ByVal value As Boolean)
                m_InitialALAEReserveSuitUsed = value
            End Set
        End Property
        ''' <summary>
        ''' This is the last suit flag; like the others, its default False is omitted from output.
        ''' </summary>
        Public Property InitialAnticipatedSalvageSuitUsed() As Boolean
            Get
                Return m_InitialAnticipatedSalvageSuitUsed
            End Get
            Set(ByVal value As Boolean)
                m_InitialAnticipatedSalvageSuitUsed = value
            End Set
        End Property
        ''' <summary>
        ''' The setter stores the value as given and accepts Nothing, after which this property
        ''' returns Nothing rather than String.Empty.
        ''' </summary>
        Public Property IndemnityNote() As String
            Get
                Return m_IndemnityNote
            End Get
            Set(ByVal value As String)
                m_IndemnityNote = value
            End Set
        End Property
        Public Property ALAENote() As String
            Get
                Return m_ALAENote
            End Get
            Set(ByVal value As String)
                m_ALAENote = value
            End Set
        End Property
        Public Property ExpenseNote() As String
            Get
                Return m_ExpenseNote
            End Get
            Set(ByVal value As String)
                m_ExpenseNote = value
            End Set
        End Property
        Public Property ExpenseRecoveryNote() As String
            Get
                Return m_ExpenseRecoveryNote
            End Get
            Set(ByVal value As String)
                m_ExpenseRecoveryNote = value
            End Set
        End Property
        Public Property SalvageNote() As String
            Get
                Return m_SalvageNote
            End Get
            Set(ByVal value As String)
                m_SalvageNote = value
            End Set
        End Property
        Public Property SubroNote() As String
            Get
                Return m_SubroNote
            End Get
            Set(ByVal value As String)
                m_SubroNote = value
            End Set
        End Property
        ''' <summary>
        ''' This is the last of the seven notes; like the others, it may read as empty or as Nothing
        ''' depending on whether the instance was built with New or deserialized.
        ''' </summary>
        Public Property OtherRecoveryNote() As String
            Get
                Return m_OtherRecoveryNote
            End Get
            Set(ByVal value As String)
                m_OtherRecoveryNote = value
            End Set
        End Property

#End Region

    End Class

End Namespace
