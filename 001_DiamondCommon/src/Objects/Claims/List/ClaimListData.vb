' Holds one row of a claim list, mapping each database column to a field through a DataField
' attribute and publishing it under a DataContract name. Most public setters pass the new value
' through the inherited SetFieldValue with the property's own name; the three catastrophe
' properties assign their fields directly. FormattedLossDate and FormattedIndemnityPaid compute
' display text from stored fields each time they are read. Three serialization callbacks keep nine
' string fields consistent. Blank values are set to Nothing before writing so
' EmitDefaultValue:=False leaves them out, then set back to String.Empty after writing and after
' reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Attributes

Namespace Objects.Claims.List
    ''' <summary>
    ''' Claim List Data
    ''' </summary>
    <Serializable(), DataContract(Name:="ClaimListData", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimListData
        Inherits Objects.InsObject

#Region " Base Claim "

        ''' <summary>
        ''' Claim Control Id
        ''' </summary>
        '''<remarks>Db Column : claimcontrol_id , DataType: Int32</remarks>
        <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' Because of EmitDefaultValue:=False, a value of 0 is left out of the serialized output
        ''' and reads back as 0, so 0 and "not sent" cannot be told apart on the receiving side.
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                ' The name argument repeats the property's own name, as every SetFieldValue call
                ' in this class does; keep the two in step if the property is renamed.
                Me.SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim Loss Master Id
        ''' </summary>
        '''<remarks>Db Column : claimlnmaster_id , DataType: Int32</remarks>
        <DataField("claimlnmaster_id"), DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As Integer

        ''' <summary>
        ''' Stored and serialized like ClaimControlId: a 0 is omitted on the wire.
        ''' </summary>
        Public Property ClaimLnMasterId() As Integer
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim Loss Image Num
        ''' </summary>
        '''<remarks>Db Column : claimlnimage_num , DataType: Int32</remarks>
        <DataField("claimlnimage_num"), DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Integer

        ''' <summary>
        ''' Plain Integer column value; 0 is omitted when serialized.
        ''' </summary>
        Public Property ClaimLnImageNum() As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim Loss Status Type
        ''' </summary>
        '''<remarks>Db Column : claimlnstatustype_id , DataType: ClaimLnStatusType</remarks>
        <DataField("claimlnstatustype_id"),
                DataMember(Name:="ClaimLnStatusTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimLnStatusTypeId As ClaimLnStatusType

        ''' <summary>
        ''' The field is typed as the ClaimLnStatusType enum, so the member whose underlying value
        ''' is 0 counts as the default and is omitted from serialized output.
        ''' </summary>
        Public Property ClaimLnStatusTypeId() As ClaimLnStatusType
            Get
                Return m_ClaimLnStatusTypeId
            End Get
            Set(ByVal value As ClaimLnStatusType)
                Me.SetFieldValue(m_ClaimLnStatusTypeId, value, "ClaimLnStatusTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Policy Number
        ''' </summary>
        '''  <remarks>Db Column : policy_num , DataType: String</remarks>
        <DataField("policy_num"), DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String

        ''' <summary>
        ''' One of the nine strings handled by the serialization callbacks: an empty or
        ''' whitespace-only value is sent as absent and reads back as String.Empty, not Nothing.
        ''' </summary>
        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim Loss Type ID
        ''' </summary>
        '''<remarks>Db Column : claimlosstype_id , DataType: Int32</remarks>
        <DataField("claimlosstype_id"), DataMember(Name:="ClaimLossTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimLossTypeId As Integer

        ''' <summary>
        ''' Integer id; 0 is omitted by EmitDefaultValue:=False.
        ''' </summary>
        Public Property ClaimLossTypeId() As Integer
            Get
                Return m_ClaimLossTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimLossTypeId, value, "ClaimLossTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Version ID
        ''' </summary>
        '''<remarks>Db Column : version_id , DataType: Int32</remarks>
        <DataField("version_id"), DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Protected m_VersionId As Integer

        ''' <summary>
        ''' Integer column value; 0 is omitted when serialized.
        ''' </summary>
        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Policy ID
        ''' </summary>
        '''<remarks>Db Column : policy_id , DataType: Int32</remarks>
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' Integer id; 0 is omitted when serialized.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        ''' <summary>
        ''' Policy Image Num
        ''' </summary>
        '''<remarks>Db Column : policyimage_num , DataType: Int32</remarks>
        <DataField("policyimage_num"), DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Integer

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim Number
        ''' </summary>
        '''  <remarks>Db Column : claim_number , DataType: String</remarks>
        <DataField("claim_number"), DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Protected m_ClaimNumber As String

        ''' <summary>
        ''' Normalized by the callbacks like PolicyNumber, so a blank claim number reads back as
        ''' String.Empty after a serialization round trip.
        ''' </summary>
        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Loss Date
        ''' </summary>
        '''<remarks>Db Column : loss_date , DataType: DateTime</remarks>
        <DataField("loss_date"), DataMember(Name:="LossDate", EmitDefaultValue:=False)>
        Protected m_LossDate As Date

        ''' <summary>
        ''' Date is a value type, so an unset loss date holds the Date default, which
        ''' EmitDefaultValue:=False omits. FormattedLossDate reads this property rather than the
        ''' field.
        ''' </summary>
        Public Property LossDate As Date
            Get
                Return m_LossDate
            End Get
            Set(ByVal value As Date)
                Me.SetFieldValue(m_LossDate, value, "LossDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Formatted Loss Date with date and time
        ''' </summary>
        <DataField("FormattedLossDate", True),
                DataMember(Name:="FormattedLossDate", EmitDefaultValue:=False)>
        Protected m_FormattedLossDate As String

        ''' <summary>
        ''' Computed on each read from LossDate. The m_FormattedLossDate field above is not read
        ''' here, so setting it has no effect on the result.
        ''' </summary>
        Public ReadOnly Property FormattedLossDate As String
            Get
                ' Both parts use the current thread culture's short date and short time patterns,
                ' so the text varies with culture.
                Dim lossDateWithoutTime As String = LossDate.ToShortDateString()
                Dim lossTimeWithoutDate As String = LossDate.ToShortTimeString()

                Dim dateFormatted As String

                ' Drops the time only when the culture renders midnight as exactly this text. For
                ' example, under en-US a midnight loss gives just the date text, while a loss at
                ' half past two in the afternoon gives the date text, a space and "2:30 PM". A
                ' culture with a 24-hour short time pattern renders midnight as "00:00", which
                ' fails this test, so the time is kept.
                If lossTimeWithoutDate = "12:00 AM" Then
                    dateFormatted = String.Format("{0}", lossDateWithoutTime)
                Else
                    ' Date first, then one space, then the time, in the culture's own short
                    ' formats.
                    dateFormatted = String.Format("{0} {1}", lossDateWithoutTime,
                                                  lossTimeWithoutDate)
                End If

                Return dateFormatted
            End Get
        End Property

        ''' <summary>
        ''' Loss Location
        ''' </summary>
        '''  <remarks>Db Column : loss_location , DataType: String</remarks>
        <DataField("loss_location"), DataMember(Name:="LossLocation", EmitDefaultValue:=False)>
        Protected m_LossLocation As String

        ''' <summary>
        ''' Not covered by the serialization callbacks: Nothing is omitted on the wire, but
        ''' String.Empty is written as an empty element and is not converted.
        ''' </summary>
        Public Property LossLocation() As String
            Get
                Return m_LossLocation
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_LossLocation, value, "LossLocation", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim Display Address
        ''' </summary>
        '''  <remarks>Db Column : display_address , DataType: String</remarks>
        <DataField("display_address"), DataMember(Name:="DisplayAddress", EmitDefaultValue:=False)>
        Protected m_DisplayAddress As String

        ''' <summary>
        ''' Like LossLocation, this string is left out of the blank-to-Nothing normalization.
        ''' </summary>
        Public Property DisplayAddress() As String
            Get
                Return m_DisplayAddress
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_DisplayAddress, value, "DisplayAddress", True)
            End Set
        End Property

        ''' <summary>
        ''' Reported Date
        ''' </summary>
        '''<remarks>Db Column : reported_date , DataType: DateTime</remarks>
        <DataField("reported_date"), DataMember(Name:="ReportedDate", EmitDefaultValue:=False)>
        Protected m_ReportedDate As Date

        ''' <summary>
        ''' Value-type Date; an unset value is omitted on the wire like LossDate.
        ''' </summary>
        Public Property ReportedDate As Date
            Get
                Return m_ReportedDate
            End Get
            Set(ByVal value As Date)
                Me.SetFieldValue(m_ReportedDate, value, "ReportedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Description
        '''</summary>
        '''<remarks>Db Column : dscr , DataType: String</remarks>
        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        ''' <summary>
        ''' Normalized by the callbacks: whitespace-only text such as three spaces is cleared before
        ''' writing and comes back as String.Empty, so the original whitespace is not kept.
        ''' </summary>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' Status Dscr db Column : status_dscr , DataType: String
        '''</summary>
        '''<remarks>Db Column : status_dscr , DataType: String</remarks>
        <DataField("status_dscr"), DataMember(Name:="StatusDescription", EmitDefaultValue:=False)>
        Protected m_StatusDescription As String

        ''' <summary>
        ''' One of the nine callback-normalized strings.
        ''' </summary>
        Public Property StatusDescription As String
            Get
                Return m_StatusDescription
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_StatusDescription, value, "StatusDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim Fault Dscr
        ''' </summary>
        '''<remarks>Db Column : claimfault_dscr , DataType: String</remarks>
        <DataField("claimfault_dscr"),
                DataMember(Name:="ClaimFaultDescription", EmitDefaultValue:=False)>
        Protected m_ClaimFaultDescription As String

        ''' <summary>
        ''' Not in the callbacks' list, so it can come back as Nothing after deserialization when
        ''' the member was absent.
        ''' </summary>
        Public Property ClaimFaultDescription() As String
            Get
                Return m_ClaimFaultDescription
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ClaimFaultDescription, value, "ClaimFaultDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Inside Adjuster
        ''' </summary>
        ''' <remarks>Db Column : inside_adjuster , DataType: String</remarks>
        <DataField("inside_adjuster"), DataMember(Name:="InsideAdjuster", EmitDefaultValue:=False)>
        Protected m_InsideAdjuster As String

        ''' <summary>
        ''' Normalized by the callbacks like the other adjuster text fields except the email.
        ''' </summary>
        Public Property InsideAdjuster() As String
            Get
                Return m_InsideAdjuster
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_InsideAdjuster, value, "InsideAdjuster", True)
            End Set
        End Property

        ''' <summary>
        ''' Inside Adjuster Phone Number
        ''' </summary>
        ''' <remarks> Db Column : phone_num , DataType: String</remarks>
        <DataField("phone_num"),
                DataMember(Name:="InsideAdjusterPhoneNum", EmitDefaultValue:=False)>
        Protected m_InsideAdjusterPhoneNum As String = String.Empty

        ''' <summary>
        ''' Starts as String.Empty and is also normalized by all three callbacks, so readers see
        ''' String.Empty rather than Nothing both on a new instance and after deserialization.
        ''' </summary>
        Public Property InsideAdjusterPhoneNum() As String
            Get
                Return m_InsideAdjusterPhoneNum
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_InsideAdjusterPhoneNum, value, "InsideAdjusterPhoneNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Inside Adjuster Phone Extension
        ''' </summary>
        ''' <remarks> Db Column : phone_ext , DataType: Integer</remarks>
        <DataField("phone_ext"),
                DataMember(Name:="InsideAdjusterPhoneExt", EmitDefaultValue:=False)>
        Protected m_InsideAdjusterPhoneExt As Integer = 0

        ''' <summary>
        ''' 0 is both the initial value and the default that EmitDefaultValue:=False omits, so an
        ''' unset extension never appears in serialized output.
        ''' </summary>
        Public Property InsideAdjusterPhoneExt() As Integer
            Get
                Return m_InsideAdjusterPhoneExt
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_InsideAdjusterPhoneExt, value, "InsideAdjusterPhoneExt", True)
            End Set
        End Property

        ''' <summary>
        '''  Email Address
        ''' </summary>
        ''' <remarks>Db Column : user_emailaddr , DataType: String</remarks>
        <DataField("user_emailaddr"), DataMember(Name:="InsideAdjusterEmail", EmitDefaultValue:=False)>
        Protected m_InsideAdjusterEmail As String = String.Empty

        ''' <summary>
        ''' Initialized to String.Empty but not listed in the callbacks. DataContractSerializer does
        ''' not run field initializers, so when this member is absent from the input it deserializes
        ''' as Nothing.
        ''' </summary>
        Public Property InsideAdjusterEmail() As String
            Get
                Return m_InsideAdjusterEmail
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_InsideAdjusterEmail, value, "InsideAdjusterEmail", True)
            End Set
        End Property

#End Region

#Region " Claim Financials - Indemnity, Expense, ALAE "

        ''' <summary>
        ''' Claim Loss Indemnity Reserve
        ''' </summary>
        '''<remarks>Db Column : indemnity_reserve , DataType: Decimal</remarks>
        <DataField("indemnity_reserve"), DataMember(Name:="IndemnityReserve", EmitDefaultValue:=False)>
        Protected m_IndemnityReserve As Decimal

        ''' <summary>
        ''' Decimal money value; a 0 reserve is omitted from serialized output and reads back as 0.
        ''' </summary>
        Public Property IndemnityReserve() As Decimal
            Get
                Return m_IndemnityReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_IndemnityReserve, value, "IndemnityReserve", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim Loss Indemnity Paid
        ''' </summary>
        '''<remarks>Db Column : indemnity_paid , DataType: Decimal</remarks>
        <DataField("indemnity_paid"), DataMember(Name:="IndemnityPaid", EmitDefaultValue:=False)>
        Protected m_IndemnityPaid As Decimal

        ''' <summary>
        ''' Also the source for FormattedIndemnityPaid, which reads the field directly.
        ''' </summary>
        Public Property IndemnityPaid() As Decimal
            Get
                Return m_IndemnityPaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_IndemnityPaid, value, "IndemnityPaid", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim Loss Formatted Indemnity Paid
        ''' </summary>
        <DataField("FormattedIndemnityPaid", True),
                DataMember(Name:="FormattedIndemnityPaid", EmitDefaultValue:=False)>
        Protected m_FormattedIndemnityPaid As String

        ''' <summary>
        ''' Computed on each read, using the "C" currency format of the current culture; the
        ''' m_FormattedIndemnityPaid field is not read.
        ''' </summary>
        Public ReadOnly Property FormattedIndemnityPaid As String
            Get
                ' For example, 1234.5 under en-US gives "$1,234.50", and 0 gives "$0.00"; negative
                ' amounts follow the culture's negative currency pattern.
                Return String.Format("{0:C}", m_IndemnityPaid)
            End Get
        End Property

        ''' <summary>
        ''' Claim Loss Expense Reserve
        ''' </summary>
        '''<remarks>Db Column : expense_reserve , DataType: Decimal</remarks>
        <DataField("expense_reserve"),
                DataMember(Name:="ExpenseReserve", EmitDefaultValue:=False)>
        Protected m_ExpenseReserve As Decimal

        ''' <summary>
        ''' Each reserve and paid amount in this region is stored independently; nothing in the
        ''' class derives one from another.
        ''' </summary>
        Public Property ExpenseReserve() As Decimal
            Get
                Return m_ExpenseReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_ExpenseReserve, value, "ExpenseReserve", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim Loss Expense Paid
        ''' </summary>
        '''<remarks>Db Column : expense_paid , DataType: Decimal</remarks>
        <DataField("expense_paid"), DataMember(Name:="ExpensePaid", EmitDefaultValue:=False)>
        Protected m_ExpensePaid As Decimal

        ''' <summary>
        ''' Decimal column value; 0 is omitted when serialized.
        ''' </summary>
        Public Property ExpensePaid() As Decimal
            Get
                Return m_ExpensePaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_ExpensePaid, value, "ExpensePaid", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim Loss ALAE Reserve
        ''' </summary>
        '''<remarks>Db Column : alae_reserve , DataType: Decimal</remarks>
        <DataField("alae_reserve"), DataMember(Name:="ALAEReserve", EmitDefaultValue:=False)>
        Protected m_ALAEReserve As Decimal

        ''' <summary>
        ''' Decimal column value; a 0 reserve is omitted when serialized.
        ''' </summary>
        Public Property ALAEReserve() As Decimal
            Get
                Return m_ALAEReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_ALAEReserve, value, "ALAEReserve", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim Loss ALAE Paid
        ''' </summary>
        '''<remarks>Db Column : alae_paid , DataType: Decimal</remarks>
        <DataField("alae_paid"), DataMember(Name:="ALAEPaid", EmitDefaultValue:=False)>
        Protected m_ALAEPaid As Decimal

        ''' <summary>
        ''' Decimal column value; 0 is omitted when serialized.
        ''' </summary>
        Public Property ALAEPaid() As Decimal
            Get
                Return m_ALAEPaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_ALAEPaid, value, "ALAEPaid", True)
            End Set
        End Property

        ''' <summary>
        ''' Anticipated expense recovery
        ''' </summary>
        '''<remarks>Db Column : anticipated_expense_recovery , DataType: Decimal</remarks>
        <DataField("anticipated_expense_recovery"),
                DataMember(Name:="AnticipatedExpenseRecovery", EmitDefaultValue:=False)>
        Protected m_AnticipatedExpenseRecovery As Decimal

        ''' <summary>
        ''' The anticipated and actual recovery amounts are separate columns; the class does not
        ''' compare them or compute a remainder.
        ''' </summary>
        Public Property AnticipatedExpenseRecovery() As Decimal
            Get
                Return m_AnticipatedExpenseRecovery
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_AnticipatedExpenseRecovery, value, "AnticipatedExpenseRecovery", True)
            End Set
        End Property

        ''' <summary>
        ''' Expense recovery
        ''' </summary>
        '''<remarks>Db Column : expense_recovery , DataType: Decimal</remarks>
        <DataField("expense_recovery"),
                DataMember(Name:="ExpenseRecovery", EmitDefaultValue:=False)>
        Protected m_ExpenseRecovery As Decimal

        ''' <summary>
        ''' Decimal column value; 0 is omitted when serialized.
        ''' </summary>
        Public Property ExpenseRecovery() As Decimal
            Get
                Return m_ExpenseRecovery
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_ExpenseRecovery, value, "ExpenseRecovery", True)
            End Set
        End Property

        ''' <summary>
        ''' Anticipated salvage
        ''' </summary>
        '''<remarks>Db Column : anticipated_salvage , DataType: Decimal</remarks>
        <DataField("anticipated_salvage"),
                DataMember(Name:="AnticipatedSalvage", EmitDefaultValue:=False)>
        Protected m_AnticipatedSalvage As Decimal

        ''' <summary>
        ''' Decimal column value, kept apart from the actual Salvage amount below.
        ''' </summary>
        Public Property AnticipatedSalvage() As Decimal
            Get
                Return m_AnticipatedSalvage
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_AnticipatedSalvage, value, "AnticipatedSalvage", True)
            End Set
        End Property

        ''' <summary>
        ''' Salvage
        ''' </summary>
        '''<remarks>Db Column : salvage , DataType: Decimal</remarks>
        <DataField("salvage"), DataMember(Name:="Salvage", EmitDefaultValue:=False)>
        Protected m_Salvage As Decimal

        ''' <summary>
        ''' Decimal column value; 0 is omitted when serialized.
        ''' </summary>
        Public Property Salvage() As Decimal
            Get
                Return m_Salvage
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_Salvage, value, "Salvage", True)
            End Set
        End Property

        ''' <summary>
        ''' Anticipated subro
        ''' </summary>
        '''<remarks>Db Column : anticipated_subro , DataType: Decimal</remarks>
        <DataField("anticipated_subro"),
                DataMember(Name:="AnticipatedSubro", EmitDefaultValue:=False)>
        Protected m_AnticipatedSubro As Decimal

        ''' <summary>
        ''' Decimal column value, kept apart from the actual Subro amount below.
        ''' </summary>
        Public Property AnticipatedSubro() As Decimal
            Get
                Return m_AnticipatedSubro
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_AnticipatedSubro, value, "AnticipatedSubro", True)
            End Set
        End Property

        ''' <summary>
        ''' Subro
        ''' </summary>
        '''<remarks>Db Column : subro , DataType: Decimal</remarks>
        <DataField("subro"), DataMember(Name:="Subro", EmitDefaultValue:=False)>
        Protected m_Subro As Decimal

        ''' <summary>
        ''' Decimal column value; 0 is omitted when serialized.
        ''' </summary>
        Public Property Subro() As Decimal
            Get
                Return m_Subro
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_Subro, value, "Subro", True)
            End Set
        End Property

        ''' <summary>
        ''' Anticipated other recovery
        ''' </summary>
        '''<remarks>Db Column : anticipated_other_recovery , DataType: Decimal</remarks>
        <DataField("anticipated_other_recovery"),
                DataMember(Name:="AnticipatedOtherRecovery", EmitDefaultValue:=False)>
        Protected m_AnticipatedOtherRecovery As Decimal

        ''' <summary>
        ''' Decimal column value; 0 is omitted when serialized.
        ''' </summary>
        Public Property AnticipatedOtherRecovery() As Decimal
            Get
                Return m_AnticipatedOtherRecovery
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_AnticipatedOtherRecovery, value, "AnticipatedOtherRecovery", True)
            End Set
        End Property

        ''' <summary>
        ''' Other recovery
        ''' </summary>
        '''<remarks>Db Column : other_recovery , DataType: Decimal</remarks>
        <DataField("other_recovery"),
                DataMember(Name:="OtherRecovery", EmitDefaultValue:=False)>
        Protected m_OtherRecovery As Decimal

        ''' <summary>
        ''' Decimal column value; 0 is omitted when serialized.
        ''' </summary>
        Public Property OtherRecovery() As Decimal
            Get
                Return m_OtherRecovery
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_OtherRecovery, value, "OtherRecovery", True)
            End Set
        End Property

#End Region

#Region " Diariers "

        ''' <summary>
        ''' Loss Amount
        ''' </summary>
        <DataMember(Name:="LossAmount", EmitDefaultValue:=False)>
        Protected m_LossAmount As Double
        ''' <summary>
        ''' The amounts in this region carry only a DataMember, with no DataField column name, and
        ''' are Double rather than Decimal like the financials above. Their values come only through
        ''' the setters or deserialization.
        ''' </summary>
        Public Property LossAmount() As Double
            Get
                Return m_LossAmount
            End Get
            Set(ByVal value As Double)
                Me.SetFieldValue(m_LossAmount, value, "LossAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' Salvage Amount
        ''' </summary>
        <DataMember(Name:="SalvageAmount", EmitDefaultValue:=False)>
        Protected m_SalvageAmount As Double
        ''' <summary>
        ''' Double with no DataField; 0.0 is omitted when serialized.
        ''' </summary>
        Public Property SalvageAmount() As Double
            Get
                Return m_SalvageAmount
            End Get
            Set(ByVal value As Double)
                Me.SetFieldValue(m_SalvageAmount, value, "SalvageAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' Subro Amount
        ''' </summary>
        <DataMember(Name:="SubroAmount", EmitDefaultValue:=False)>
        Protected m_SubroAmount As Double
        ''' <summary>
        ''' Double with no DataField; 0.0 is omitted when serialized.
        ''' </summary>
        Public Property SubroAmount() As Double
            Get
                Return m_SubroAmount
            End Get
            Set(ByVal value As Double)
                Me.SetFieldValue(m_SubroAmount, value, "SubroAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' ReinLoss Amount
        ''' </summary>
        <DataMember(Name:="ReinLossAmount", EmitDefaultValue:=False)>
        Protected m_ReinLossAmount As Double
        ''' <summary>
        ''' Double with no DataField; 0.0 is omitted when serialized.
        ''' </summary>
        Public Property ReinLossAmount() As Double
            Get
                Return m_ReinLossAmount
            End Get
            Set(ByVal value As Double)
                Me.SetFieldValue(m_ReinLossAmount, value, "ReinLossAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' Alae Amount
        ''' </summary>
        <DataMember(Name:="AlaeAmount", EmitDefaultValue:=False)>
        Protected m_AlaeAmount As Double
        ''' <summary>
        ''' Separate from the Decimal ALAEReserve and ALAEPaid above; the class does not relate
        ''' them.
        ''' </summary>
        Public Property AlaeAmount() As Double
            Get
                Return m_AlaeAmount
            End Get
            Set(ByVal value As Double)
                Me.SetFieldValue(m_AlaeAmount, value, "AlaeAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' Ulae Amount
        ''' </summary>
        <DataMember(Name:="UlaeAmount", EmitDefaultValue:=False)>
        Protected m_UlaeAmount As Double
        ''' <summary>
        ''' Double with no DataField; 0.0 is omitted when serialized.
        ''' </summary>
        Public Property UlaeAmount() As Double
            Get
                Return m_UlaeAmount
            End Get
            Set(ByVal value As Double)
                Me.SetFieldValue(m_UlaeAmount, value, "UlaeAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' ReinExp Amount
        ''' </summary>
        <DataMember(Name:="ReinExpAmount", EmitDefaultValue:=False)>
        Protected m_ReinExpAmount As Double
        ''' <summary>
        ''' Double with no DataField; 0.0 is omitted when serialized.
        ''' </summary>
        Public Property ReinExpAmount() As Double
            Get
                Return m_ReinExpAmount
            End Get
            Set(ByVal value As Double)
                Me.SetFieldValue(m_ReinExpAmount, value, "ReinExpAmount", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Loss Type
        ''' </summary>
        <DataField("loss_type"), DataMember(Name:="LossType", EmitDefaultValue:=False)>
        Protected m_LossType As String
        ''' <summary>
        ''' Has a DataField but no column remark. It is normalized by the serialization callbacks,
        ''' so blank text reads back as String.Empty.
        ''' </summary>
        Public Property LossType() As String
            Get
                Return m_LossType
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_LossType, value, "LossType", True)
            End Set
        End Property

        ''' <summary>
        ''' Catastrophe
        ''' </summary>
        '''<remarks>Db Column : catastrophe , DataType: Integer</remarks>
        <DataField("catastrophe"), DataMember(Name:="Catastrophe", EmitDefaultValue:=False)>
        Protected m_Catastrophe As Integer

        ''' <summary>
        ''' Integer column value; 0 is omitted on the wire like the other Integer fields.
        ''' </summary>
        Public Property Catastrophe() As Integer
            Get
                Return m_Catastrophe
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_Catastrophe, value, "Catastrophe", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim CatastropheID
        ''' </summary>
        <DataField("claimcatastrophe_id"), DataMember(Name:="ClaimCatastropheId", EmitDefaultValue:=False)>
        Protected m_ClaimCatastropheId As Integer
        ''' <summary>
        ''' Unlike most properties here, the getter and setter use the field directly, so
        ''' assignments are not routed through SetFieldValue.
        ''' </summary>
        Public Property ClaimCatastropheId() As Integer
            Get
                Return Me.m_ClaimCatastropheId
            End Get
            Set(value As Integer)
                ' A direct write; no property name is passed, unlike the SetFieldValue setters.
                Me.m_ClaimCatastropheId = value
            End Set
        End Property

        ''' <summary>
        ''' Claim CatastropheUserCode
        ''' </summary>
        <DataField("claimcatastrophe_user_code"), DataMember(Name:="ClaimCatastropheUserCode", EmitDefaultValue:=False)>
        Protected m_ClaimCatastropheUserCode As String
        ''' <summary>
        ''' Direct field access like ClaimCatastropheId. The string is not normalized by the
        ''' callbacks, so it can be Nothing after deserialization.
        ''' </summary>
        Public Property ClaimCatastropheUserCode() As String
            Get
                Return Me.m_ClaimCatastropheUserCode
            End Get
            Set(value As String)
                Me.m_ClaimCatastropheUserCode = value
            End Set
        End Property

        ''' <summary>
        ''' Claim CatastropheDescription
        ''' </summary>
        <DataField("claimcatastrophe_dscr"), DataMember(Name:="ClaimCatastropheDescription", EmitDefaultValue:=False)>
        Protected m_ClaimCatastropheDescription As String
        ''' <summary>
        ''' Direct field access, not normalized by the callbacks; Nothing is omitted on the wire.
        ''' </summary>
        Public Property ClaimCatastropheDescription() As String
            Get
                Return Me.m_ClaimCatastropheDescription
            End Get
            Set(value As String)
                Me.m_ClaimCatastropheDescription = value
            End Set
        End Property

        ''' <summary>
        ''' Feature Count
        ''' </summary>
        '''<remarks>Db Column : feature_count , DataType: Integer</remarks>
        <DataField("feature_count"), DataMember(Name:="FeatureCount", EmitDefaultValue:=False)>
        Protected m_FeatureCount As Integer

        ''' <summary>
        ''' Integer column value; a count of 0 is omitted from serialized output and reads back as
        ''' 0.
        ''' </summary>
        Public Property FeatureCount As Integer
            Get
                Return m_FeatureCount
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_FeatureCount, Value, "FeatureCount", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim Severity ("Level Of Service")
        ''' </summary>
        ''' <remarks>
        ''' Db Column : claim_severity , DataType: String
        ''' </remarks>
        <DataField("claim_severity"),
         DataMember(Name:="SeverityDescription", EmitDefaultValue:=False)>
        Protected m_SeverityDescription As String

        ''' <summary>
        ''' The column name differs from the property and member name; it is one of the nine
        ''' callback-normalized strings.
        ''' </summary>
        Public Property SeverityDescription As String
            Get
                Return m_SeverityDescription
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_SeverityDescription, value, "SeverityDescription", True)
            End Set
        End Property

        ''' <summary>
        '''  Claim Loss Unit Num
        ''' </summary>
        '''<remarks>Db Column : unit_num , DataType: Int32</remarks>
        <DataField("unit_num"), DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Protected m_UnitNum As Integer

        ''' <summary>
        ''' Integer column value; 0 is omitted when serialized.
        ''' </summary>
        Public Property UnitNum() As Integer
            Get
                Return m_UnitNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets the claim control status type id
        ''' </summary>
        ''' <remarks> db column claimcontrolstatus_id type ClaimControlStatusType</remarks>
        <DataField("claimcontrolstatus_id"),
                 DataMember(Name:="ClaimControlStatusTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimControlStatusTypeId As Integer
        ''' <summary>
        ''' Stored as a plain Integer even though the remark names an enum type; 0 is omitted when
        ''' serialized.
        ''' </summary>
        Public Property ClaimControlStatusTypeId() As Integer
            Get
                Return m_ClaimControlStatusTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimControlStatusTypeId, value, "ClaimControlStatusTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim status type id
        ''' </summary>
        ''' <remarks>
        ''' claimlnstatustype_id type ClaimLnStatusType which is the string
        ''' for the claim status type ( used for claim status on the list page)
        ''' </remarks>
        <DataMember(Name:="EventStatusDescription", EmitDefaultValue:=False)>
        Protected m_EventStatusDescription As String

        ''' <summary>
        ''' Has a DataMember but no DataField, so it is set only through this property or
        ''' deserialization. It is normalized by all three callbacks.
        ''' </summary>
        Public Property EventStatusDescription As String
            Get
                Return m_EventStatusDescription
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_EventStatusDescription, value, "EventStatusDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs before the instance is written. Turning blank strings into Nothing lets
        ''' EmitDefaultValue:=False omit them, so an empty or whitespace-only value produces no
        ''' element rather than an empty one. The instance itself is changed, which is why
        ''' OnSerializedMethod must restore it afterwards.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Set EMPTY Properties to NULL
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
                ' String.IsNullOrWhiteSpace treats Nothing, "" and text made only of whitespace
                ' alike, so all three end up as Nothing here.
                m_PolicyNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then
                m_ClaimNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_StatusDescription) Then
                m_StatusDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_InsideAdjuster) Then
                m_InsideAdjuster = Nothing
            End If
            ' This field starts as String.Empty, so without this step a new, unfilled instance
            ' would write an empty phone element.
            If String.IsNullOrWhiteSpace(m_InsideAdjusterPhoneNum) Then
                m_InsideAdjusterPhoneNum = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LossType) Then
                m_LossType = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SeverityDescription) Then
                m_SeverityDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_EventStatusDescription) Then
                m_EventStatusDescription = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Runs after writing and undoes the Nothing values set by OnSerializingMethod, so callers
        ''' still holding the object see String.Empty instead of Nothing. Whitespace-only text
        ''' cleared before writing is not recovered; it comes back as String.Empty. The list of
        ''' fields must match OnSerializingMethod, or a cleared field would stay Nothing after
        ''' serializing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Set NULL Properties to Empty String
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_StatusDescription Is Nothing Then
                m_StatusDescription = String.Empty
            End If
            If m_InsideAdjuster Is Nothing Then
                m_InsideAdjuster = String.Empty
            End If
            If m_InsideAdjusterPhoneNum Is Nothing Then
                ' Restores the phone number to String.Empty, matching its initial value.
                m_InsideAdjusterPhoneNum = String.Empty
            End If
            If m_LossType Is Nothing Then
                m_LossType = String.Empty
            End If
            If m_SeverityDescription Is Nothing Then
                m_SeverityDescription = String.Empty
            End If
            If m_EventStatusDescription Is Nothing Then
                m_EventStatusDescription = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Runs after reading. Members that were omitted because they were blank arrive as Nothing,
        ''' since DataContractSerializer does not run field initializers; this sets the same nine
        ''' fields to String.Empty. A serialize-deserialize round trip therefore gives String.Empty
        ''' for each of them whenever the sender had a blank value.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Set NULL Properties to Empty String
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_StatusDescription Is Nothing Then
                m_StatusDescription = String.Empty
            End If
            If m_InsideAdjuster Is Nothing Then
                m_InsideAdjuster = String.Empty
            End If
            If m_InsideAdjusterPhoneNum Is Nothing Then
                ' Needed even though the field has an initializer, because that initializer does
                ' not run during deserialization.
                m_InsideAdjusterPhoneNum = String.Empty
            End If
            If m_LossType Is Nothing Then
                ' Empty LossType text reads back as String.Empty, like the other eight fields in
                ' this list.
                m_LossType = String.Empty
            End If
            If m_SeverityDescription Is Nothing Then
                m_SeverityDescription = String.Empty
            End If
            If m_EventStatusDescription Is Nothing Then
                m_EventStatusDescription = String.Empty
            End If
        End Sub

    End Class
End Namespace
