' Holds the data of a policy-level object as a data contract that is also marked Serializable, so
' both DataContractSerializer and formatter-based serialization can carry it. Most members are
' text fields that start as String.Empty. After them come Integer, Boolean and DateTime values and
' two child collections that are created on first read. Scalar getters return their field as
' stored, and every setter, the collection setters included, hands the field, the new value and
' the member's wire name to SetFieldValue. Three serialization callbacks share one rule for the
' text fields: blank text becomes Nothing just before writing so that EmitDefaultValue:=False
' drops the element, and Nothing becomes String.Empty again after writing and after reading.
Imports System.Runtime.Serialization
Namespace Objects.Policy
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable()>
    Partial Public Class Oden
        Inherits InsPolicyObject

        ''' <summary>
        ''' Each text field starts as String.Empty and has a DataMember Name equal to its property
        ''' name, which is also the name literal its setter passes to SetFieldValue. Renaming one of
        ''' the three without the others splits the wire name from the property. String.Empty is not
        ''' the default value of String, so EmitDefaultValue:=False alone would still write an empty
        ''' element. OnSerializingMethod sets blank values to Nothing first, so the element is left
        ''' out instead.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="INSTYPE")>
        Protected m_INSTYPE As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="PO_NBR")>
        Protected m_PO_NBR As String = String.Empty
        ''' <summary>
        ''' The field is Protected, so a derived type can write it directly without going through
        ''' SetFieldValue. Such writes are still subject to the blank-to-Nothing handling of the
        ''' three callbacks.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CAT_NBR")>
        Protected m_CAT_NBR As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="NAIC_NBR")>
        Protected m_NAIC_NBR As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="BR_DESC")>
        Protected m_BR_DESC As String = String.Empty
        ''' <summary>
        ''' The AGNT_ members are free text with no format checks anywhere in this class. A state or
        ''' ZIP value is stored and written exactly as set, apart from the blank-to-Nothing rule.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AGNT_NBR")>
        Protected m_AGNT_NBR As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="AGNT_CO")>
        Protected m_AGNT_CO As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="AGNT_CO2")>
        Protected m_AGNT_CO2 As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="AGNT_ADD1")>
        Protected m_AGNT_ADD1 As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="AGNT_ADD2")>
        Protected m_AGNT_ADD2 As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="AGNT_CITY")>
        Protected m_AGNT_CITY As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="AGNT_STATE")>
        Protected m_AGNT_STATE As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="AGNT_ZIP")>
        Protected m_AGNT_ZIP As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="FN_INS_MSC")>
        Protected m_FN_INS_MSC As String = String.Empty
        ''' <summary>
        ''' FN_INS_NM1 and FN_INS_NM2, like the AD1/AD2 and ST/ST2 pairs, are separate members with
        ''' separate wire names. The class never combines, copies or compares them.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FN_INS_NM1")>
        Protected m_FN_INS_NM1 As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="FN_INS_NM2")>
        Protected m_FN_INS_NM2 As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="FN_INS_AD1")>
        Protected m_FN_INS_AD1 As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="FN_INS_AD2")>
        Protected m_FN_INS_AD2 As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="FN_INS_CTY")>
        Protected m_FN_INS_CTY As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="FN_INS_ST")>
        Protected m_FN_INS_ST As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="FN_INS_ST2")>
        Protected m_FN_INS_ST2 As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="FN_INS_ZIP")>
        Protected m_FN_INS_ZIP As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="FN_INS_COUNTRY")>
        Protected m_FN_INS_COUNTRY As String = String.Empty
        ''' <summary>
        ''' INC_DATE is a date held as text, not a DateTime. It is neither parsed nor validated
        ''' here, so any text is written as is, and a blank value is omitted like any other text
        ''' field.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="INC_DATE")>
        Protected m_INC_DATE As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="EXP_DATE")>
        Protected m_EXP_DATE As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="SURPLUS")>
        Protected m_SURPLUS As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="NEW_POL")>
        Protected m_NEW_POL As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="TERRITORY")>
        Protected m_TERRITORY As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="NOT_TYPE")>
        Protected m_NOT_TYPE As String = String.Empty
        ''' <summary>
        ''' REASON_CD and REASON_DESC are two independent text members; nothing in this class keeps
        ''' the description in step with the code.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="REASON_CD")>
        Protected m_REASON_CD As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="REASON_DESC")>
        Protected m_REASON_DESC As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="X_FACNAME")>
        Protected m_X_FACNAME As String = String.Empty
        ''' <summary>
        ''' Errors is a single text member, not a list. The class neither appends to it nor clears
        ''' it, and a blank value is omitted when written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Errors")>
        Protected m_Errors As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="Forced_UWPeriod")>
        Protected m_Forced_UWPeriod As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="Vehicle")>
        Protected m_Vehicle As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="AGNT_PHONE")>
        Protected m_AGNT_PHONE As String = String.Empty
        ''' <summary>
        ''' The amount is held as text and is never parsed here. "0" is not blank, so it is written
        ''' as an element, while "" or "  " is omitted and reads back as String.Empty; zero and
        ''' empty therefore stay distinct across a round trip.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Current_Amt_Due")>
        Protected m_Current_Amt_Due As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="Due_Date")>
        Protected m_Due_Date As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="MO_UWPeriod")>
        Protected m_MO_UWPeriod As String = String.Empty
        ''' <summary>
        ''' The four PopupAnswer members are text, unlike the Integer answer member further down.
        ''' Each one is set to Nothing for writing when blank and restored afterwards, like the
        ''' other text fields.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PADWPopupAnswer")>
        Protected m_PADWPopupAnswer As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="VADWPopupAnswer")>
        Protected m_VADWPopupAnswer As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="VAHOMEPopupAnswer")>
        Protected m_VAHOMEPopupAnswer As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="MTDWPopupAnswer")>
        Protected m_MTDWPopupAnswer As String = String.Empty

        ''' <summary>
        ''' The value-type members below have no initializer and need no callback handling. Their
        ''' defaults (0 for Integer, False for Boolean, DateTime.MinValue for DateTime) are exactly
        ''' what EmitDefaultValue:=False omits and what a reader leaves in place when the element is
        ''' missing. For example, tReason = 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="tReason")>
        Protected m_tReason As Integer
        ''' <summary>
        ''' For Boolean flags only True ever appears in the output; an instance whose flags are all
        ''' False writes none of them.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="printProcess")>
        Protected m_printProcess As Boolean
        ''' <summary>
        ''' An unset mailDate holds DateTime.MinValue and is omitted. Assigning DateTime.MinValue
        ''' explicitly gives the same result, so on the wire "never set" and "set to MinValue"
        ''' cannot be told apart.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="mailDate")>
        Protected m_mailDate As DateTime
        ''' <summary>
        ''' effectiveDate follows the same rule as mailDate. The two dates are independent, and no
        ''' ordering between them is checked in this class.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="effectiveDate")>
        Protected m_effectiveDate As DateTime
        ''' <summary>
        ''' sendDate is a Boolean, not a DateTime, even though it sits between the two DateTime
        ''' members; False is its default and is not written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="sendDate")>
        Protected m_sendDate As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="directBill")>
        Protected m_directBill As Boolean
        ''' <summary>
        ''' multipleDueDates is an Integer. 0 is omitted, while any other value, negative ones
        ''' included, is written as given, since nothing here checks its range.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="multipleDueDates")>
        Protected m_multipleDueDates As Integer
        ''' <summary>
        ''' underwritingReasons is a single Boolean flag, not a collection; only True reaches the
        ''' output.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="underwritingReasons")>
        Protected m_underwritingReasons As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="florida180DayCancellation")>
        Protected m_florida180DayCancellation As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="illinois60DayNonRenewal")>
        Protected m_illinois60DayNonRenewal As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="florida180DayNonRenewal")>
        Protected m_florida180DayNonRenewal As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="answer")>
        Protected m_answer As Integer
        <DataMember(EmitDefaultValue:=False, Name:="MOAutoUWPPolicy")>
        Protected m_MOAutoUWPPolicy As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="useDiamondReasonDscr")>
        Protected m_useDiamondReasonDscr As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="nonPaymentAgencyBill")>
        Protected m_nonPaymentAgencyBill As Boolean
        ''' <summary>
        ''' ScanLine is declared after the value-type block but is a text member like those above
        ''' it, and each of the three callbacks handles it last.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ScanLine")>
        Protected m_ScanLine As String = String.Empty


        ''' <summary>
        ''' All scalar properties share this shape: Get returns the field as stored, and Set passes
        ''' the field, the new value, the wire name and True to SetFieldValue. The property itself
        ''' never turns Nothing into String.Empty. If a caller sets Nothing and it is stored,
        ''' readers get Nothing until one of the serialization callbacks runs.
        ''' </summary>
        Public Property INSTYPE As String
            Get
                Return m_INSTYPE
            End Get
            Set(value As String)
                ' The name literal passed here matches the property name and the DataMember Name
                ' exactly, case included; keep all three equal when editing any setter.
                Me.SetFieldValue(m_INSTYPE, value, "INSTYPE", True)
            End Set
        End Property
        Public Property PO_NBR As String
            Get
                Return m_PO_NBR
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_PO_NBR, value, "PO_NBR", True)
            End Set
        End Property
        Public Property CAT_NBR As String
            Get
                Return m_CAT_NBR
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_CAT_NBR, value, "CAT_NBR", True)
            End Set
        End Property
        Public Property NAIC_NBR As String
            Get
                Return m_NAIC_NBR
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_NAIC_NBR, value, "NAIC_NBR", True)
            End Set
        End Property
        Public Property BR_DESC As String
            Get
                Return m_BR_DESC
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_BR_DESC, value, "BR_DESC", True)
            End Set
        End Property
        Public Property AGNT_NBR As String
            Get
                Return m_AGNT_NBR
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_AGNT_NBR, value, "AGNT_NBR", True)
            End Set
        End Property
        Public Property AGNT_CO As String
            Get
                Return m_AGNT_CO
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_AGNT_CO, value, "AGNT_CO", True)
            End Set
        End Property
        Public Property AGNT_CO2 As String
            Get
                Return m_AGNT_CO2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_AGNT_CO2, value, "AGNT_CO2", True)
            End Set
        End Property
        Public Property AGNT_ADD1 As String
            Get
                Return m_AGNT_ADD1
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_AGNT_ADD1, value, "AGNT_ADD1", True)
            End Set
        End Property
        Public Property AGNT_ADD2 As String
            Get
                Return m_AGNT_ADD2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_AGNT_ADD2, value, "AGNT_ADD2", True)
            End Set
        End Property
        Public Property AGNT_CITY As String
            Get
                Return m_AGNT_CITY
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_AGNT_CITY, value, "AGNT_CITY", True)
            End Set
        End Property
        Public Property AGNT_STATE As String
            Get
                Return m_AGNT_STATE
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_AGNT_STATE, value, "AGNT_STATE", True)
            End Set
        End Property
        Public Property AGNT_ZIP As String
            Get
                Return m_AGNT_ZIP
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_AGNT_ZIP, value, "AGNT_ZIP", True)
            End Set
        End Property
        Public Property FN_INS_MSC As String
            Get
                Return m_FN_INS_MSC
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_FN_INS_MSC, value, "FN_INS_MSC", True)
            End Set
        End Property
        Public Property FN_INS_NM1 As String
            Get
                Return m_FN_INS_NM1
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_FN_INS_NM1, value, "FN_INS_NM1", True)
            End Set
        End Property
        Public Property FN_INS_NM2 As String
            Get
                Return m_FN_INS_NM2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_FN_INS_NM2, value, "FN_INS_NM2", True)
            End Set
        End Property
        Public Property FN_INS_AD1 As String
            Get
                Return m_FN_INS_AD1
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_FN_INS_AD1, value, "FN_INS_AD1", True)
            End Set
        End Property
        Public Property FN_INS_AD2 As String
            Get
                Return m_FN_INS_AD2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_FN_INS_AD2, value, "FN_INS_AD2", True)
            End Set
        End Property
        Public Property FN_INS_CTY As String
            Get
                Return m_FN_INS_CTY
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_FN_INS_CTY, value, "FN_INS_CTY", True)
            End Set
        End Property
        Public Property FN_INS_ST As String
            Get
                Return m_FN_INS_ST
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_FN_INS_ST, value, "FN_INS_ST", True)
            End Set
        End Property
        Public Property FN_INS_ST2 As String
            Get
                Return m_FN_INS_ST2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_FN_INS_ST2, value, "FN_INS_ST2", True)
            End Set
        End Property
        Public Property FN_INS_ZIP As String
            Get
                Return m_FN_INS_ZIP
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_FN_INS_ZIP, value, "FN_INS_ZIP", True)
            End Set
        End Property
        Public Property FN_INS_COUNTRY As String
            Get
                Return m_FN_INS_COUNTRY
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_FN_INS_COUNTRY, value, "FN_INS_COUNTRY", True)
            End Set
        End Property
        Public Property INC_DATE As String
            Get
                Return m_INC_DATE
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_INC_DATE, value, "INC_DATE", True)
            End Set
        End Property
        ''' <summary>
        ''' No ordering between INC_DATE and EXP_DATE is enforced here; both are stored as
        ''' independent text.
        ''' </summary>
        Public Property EXP_DATE As String
            Get
                Return m_EXP_DATE
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_EXP_DATE, value, "EXP_DATE", True)
            End Set
        End Property
        Public Property SURPLUS As String
            Get
                Return m_SURPLUS
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_SURPLUS, value, "SURPLUS", True)
            End Set
        End Property
        Public Property NEW_POL As String
            Get
                Return m_NEW_POL
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_NEW_POL, value, "NEW_POL", True)
            End Set
        End Property
        Public Property TERRITORY As String
            Get
                Return m_TERRITORY
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_TERRITORY, value, "TERRITORY", True)
            End Set
        End Property
        Public Property NOT_TYPE As String
            Get
                Return m_NOT_TYPE
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_NOT_TYPE, value, "NOT_TYPE", True)
            End Set
        End Property
        Public Property REASON_CD As String
            Get
                Return m_REASON_CD
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_REASON_CD, value, "REASON_CD", True)
            End Set
        End Property
        Public Property REASON_DESC As String
            Get
                Return m_REASON_DESC
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_REASON_DESC, value, "REASON_DESC", True)
            End Set
        End Property
        Public Property X_FACNAME As String
            Get
                Return m_X_FACNAME
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_X_FACNAME, value, "X_FACNAME", True)
            End Set
        End Property
        Public Property Errors As String
            Get
                Return m_Errors
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Errors, value, "Errors", True)
            End Set
        End Property
        Public Property Forced_UWPeriod As String
            Get
                Return m_Forced_UWPeriod
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Forced_UWPeriod, value, "Forced_UWPeriod", True)
            End Set
        End Property
        Public Property Vehicle As String
            Get
                Return m_Vehicle
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Vehicle, value, "Vehicle", True)
            End Set
        End Property

        Public Property AGNT_PHONE As String
            Get
                Return m_AGNT_PHONE
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_AGNT_PHONE, value, "AGNT_PHONE", True)
            End Set
        End Property
        Public Property Current_Amt_Due As String
            Get
                Return m_Current_Amt_Due
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Current_Amt_Due, value, "Current_Amt_Due", True)
            End Set
        End Property

        Public Property Due_Date As String
            Get
                Return m_Due_Date
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Due_Date, value, "Due_Date", True)
            End Set
        End Property

        Public Property MO_UWPeriod As String
            Get
                Return m_MO_UWPeriod
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_MO_UWPeriod, value, "MO_UWPeriod", True)
            End Set
        End Property
        Public Property PADWPopupAnswer As String
            Get
                Return m_PADWPopupAnswer
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_PADWPopupAnswer, value, "PADWPopupAnswer", True)
            End Set
        End Property
        Public Property VADWPopupAnswer As String
            Get
                Return m_VADWPopupAnswer
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_VADWPopupAnswer, value, "VADWPopupAnswer", True)
            End Set
        End Property
        Public Property VAHOMEPopupAnswer As String
            Get
                Return m_VAHOMEPopupAnswer
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_VAHOMEPopupAnswer, value, "VAHOMEPopupAnswer", True)
            End Set
        End Property
        Public Property MTDWPopupAnswer As String
            Get
                Return m_MTDWPopupAnswer
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_MTDWPopupAnswer, value, "MTDWPopupAnswer", True)
            End Set
        End Property

        ''' <summary>
        ''' The Integer setter passes True just as the text setters do. No range check happens in
        ''' this class, so any Integer value, 0 and negatives included, is accepted.
        ''' </summary>
        Public Property tReason As Integer
            Get
                Return m_tReason
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_tReason, value, "tReason", True)
            End Set
        End Property

        Public Property printProcess As Boolean
            Get
                Return m_printProcess
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_printProcess, value, "printProcess", True)
            End Set
        End Property

        ''' <summary>
        ''' The DateTime setters do no time-zone conversion or truncation in this class; whatever
        ''' value the caller supplies is handed to SetFieldValue unchanged.
        ''' </summary>
        Public Property mailDate As DateTime
            Get
                Return m_mailDate
            End Get
            Set(value As DateTime)
                Me.SetFieldValue(m_mailDate, value, "mailDate", True)
            End Set
        End Property

        Public Property effectiveDate As DateTime
            Get
                Return m_effectiveDate
            End Get
            Set(value As DateTime)
                Me.SetFieldValue(m_effectiveDate, value, "effectiveDate", True)
            End Set
        End Property

        Public Property sendDate As Boolean
            Get
                Return m_sendDate
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_sendDate, value, "sendDate", True)
            End Set
        End Property

        Public Property directBill As Boolean
            Get
                Return m_directBill
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_directBill, value, "directBill", True)
            End Set
        End Property

        Public Property multipleDueDates As Integer
            Get
                Return m_multipleDueDates
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_multipleDueDates, value, "multipleDueDates", True)
            End Set
        End Property

        Public Property underwritingReasons As Boolean
            Get
                Return m_underwritingReasons
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_underwritingReasons, value, "underwritingReasons", True)
            End Set
        End Property

        ''' <summary>
        ''' The florida and illinois flags are independent Booleans; nothing here stops more than
        ''' one of them from being True at the same time.
        ''' </summary>
        Public Property florida180DayCancellation As Boolean
            Get
                Return m_florida180DayCancellation
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_florida180DayCancellation, value, "florida180DayCancellation", True)
            End Set
        End Property

        Public Property illinois60DayNonRenewal As Boolean
            Get
                Return m_illinois60DayNonRenewal
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_illinois60DayNonRenewal, value, "illinois60DayNonRenewal", True)
            End Set
        End Property

        Public Property florida180DayNonRenewal As Boolean
            Get
                Return m_florida180DayNonRenewal
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_florida180DayNonRenewal, value, "florida180DayNonRenewal", True)
            End Set
        End Property

        Public Property answer As Integer
            Get
                Return m_answer
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_answer, value, "answer", True)
            End Set
        End Property

        Public Property MOAutoUWPPolicy As Boolean
            Get
                Return m_MOAutoUWPPolicy
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_MOAutoUWPPolicy, value, "MOAutoUWPPolicy", True)
            End Set
        End Property

        Public Property useDiamondReasonDscr As Boolean
            Get
                Return m_useDiamondReasonDscr
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_useDiamondReasonDscr, value, "useDiamondReasonDscr", True)
            End Set
        End Property

        Public Property nonPaymentAgencyBill As Boolean
            Get
                Return m_nonPaymentAgencyBill
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_nonPaymentAgencyBill, value, "nonPaymentAgencyBill", True)
            End Set
        End Property

        Public Property ScanLine As String
            Get
                Return m_ScanLine
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ScanLine, value, "ScanLine", True)
            End Set
        End Property

        ''' <summary>
        ''' Get never returns Nothing, so callers can add items to OdenAI without a null check.
        ''' </summary>
        Public Property OdenAI As InsCollection(Of OdenAdditionalInterest)
            Get
                ' The first read assigns a new empty collection straight to the field and does not
                ' call SetFieldValue, so this creation does not take the path that an assignment
                ' made by a caller takes.
                If m_OdenAI Is Nothing Then
                    m_OdenAI = New InsCollection(Of OdenAdditionalInterest)()
                End If
                ' After any read the field is no longer Nothing. EmitDefaultValue:=False omits
                ' only Nothing, so merely reading OdenAI before serializing makes an empty OdenAI
                ' element appear in the output.
                Return m_OdenAI
            End Get
            Set(value As InsCollection(Of OdenAdditionalInterest))
                ' The collection setter passes False as the last argument, unlike every scalar
                ' setter. Assigning Nothing is not blocked here; if the field ends up Nothing, the
                ' next Get replaces it with a new empty collection.
                Me.SetFieldValue(m_OdenAI, value, "OdenAI", False)
            End Set
        End Property

        ''' <summary>
        ''' Same create-on-first-read pattern as OdenAI. This collection is not registered in the
        ''' Children list, so it is reached only through this property.
        ''' </summary>
        Public Property OdenThirdPartyDesignees As InsCollection(Of OdenThirdPartyDesignee)
            Get
                If m_OdenThirdPartyDesignees Is Nothing Then
                    m_OdenThirdPartyDesignees = New InsCollection(Of OdenThirdPartyDesignee)()
                End If
                Return m_OdenThirdPartyDesignees
            End Get
            Set(value As InsCollection(Of OdenThirdPartyDesignee))
                ' Passes False like the OdenAI setter. If the field ends up Nothing, the next read
                ' creates a fresh empty collection rather than returning Nothing.
                Me.SetFieldValue(m_OdenThirdPartyDesignees, value, "OdenThirdPartyDesignees", False)
            End Set
        End Property

        ''' <summary>
        ''' Cache for the Children list, built on first use. It has no DataMember, so the data
        ''' contract never carries it, and NonSerialized keeps formatter-based serialization from
        ''' carrying it either. After any deserialization it is Nothing, and the Children property
        ''' builds it again.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of Oden)
        ''' <summary>
        ''' The collection fields have no initializer, and none of the callbacks touches them. A
        ''' collection that was never read stays Nothing and is left out of the output, and one
        ''' missing from the input stays Nothing until its property getter creates it.
        ''' </summary>
        <DataMember(Name:="OdenAI", EmitDefaultValue:=False)>
        Protected m_OdenAI As InsCollection(Of OdenAdditionalInterest)
        <DataMember(Name:="OdenThirdPartyDesignees", EmitDefaultValue:=False)>
        Protected m_OdenThirdPartyDesignees As InsCollection(Of OdenThirdPartyDesignee)
        ''' <summary>
        ''' Overrides the base Children with a list that adds this class's OdenAI collection. Only
        ''' OdenAI is registered here.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                ' The list is built once per instance and cached in m_Children, so the entry is
                ' added only on the first call; later calls return the same object.
                If m_Children Is Nothing Then
                    ' The new list is constructed with MyBase.Children, so the base class's list
                    ' is evaluated before OdenAI is added.
                    m_Children = New Children(Of Oden)(MyBase.Children)
                    ' The entry is keyed "OdenAI", the same name as the property and the
                    ' DataMember. The getter lambda reads through the OdenAI property, so it never
                    ' yields Nothing. The setter lambda assigns through the property, so the value
                    ' goes through SetFieldValue with the False argument.
                    m_Children.Add(Of InsCollection(Of OdenAdditionalInterest))("OdenAI", Function(x) x.OdenAI, Sub(x, y) x.OdenAI = y)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs before the object is written and replaces every blank text field with Nothing so
        ''' that EmitDefaultValue:=False omits it. For example, with m_AGNT_ZIP = "" or "  " no
        ''' AGNT_ZIP element is written, while "12345" is written unchanged. Between this call and
        ''' OnSerializedMethod the fields really hold Nothing, so code reading the properties in
        ''' that window gets Nothing rather than String.Empty.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace matches Nothing, "" and text made only of whitespace. Text with
            ' content and surrounding spaces, such as " A1 ", does not match and is written with
            ' its spaces.
            If String.IsNullOrWhiteSpace(m_INSTYPE) Then
                m_INSTYPE = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PO_NBR) Then
                m_PO_NBR = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CAT_NBR) Then
                m_CAT_NBR = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_NAIC_NBR) Then
                m_NAIC_NBR = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_BR_DESC) Then
                m_BR_DESC = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AGNT_NBR) Then
                m_AGNT_NBR = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AGNT_CO) Then
                m_AGNT_CO = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AGNT_CO2) Then
                m_AGNT_CO2 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AGNT_ADD1) Then
                m_AGNT_ADD1 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AGNT_ADD2) Then
                m_AGNT_ADD2 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AGNT_CITY) Then
                m_AGNT_CITY = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AGNT_STATE) Then
                m_AGNT_STATE = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AGNT_ZIP) Then
                m_AGNT_ZIP = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FN_INS_MSC) Then
                m_FN_INS_MSC = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FN_INS_NM1) Then
                m_FN_INS_NM1 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FN_INS_NM2) Then
                m_FN_INS_NM2 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FN_INS_AD1) Then
                m_FN_INS_AD1 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FN_INS_AD2) Then
                m_FN_INS_AD2 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FN_INS_CTY) Then
                m_FN_INS_CTY = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FN_INS_ST) Then
                m_FN_INS_ST = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FN_INS_ST2) Then
                m_FN_INS_ST2 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FN_INS_ZIP) Then
                m_FN_INS_ZIP = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FN_INS_COUNTRY) Then
                m_FN_INS_COUNTRY = Nothing
            End If
            ' The date-like text fields get the same blank check as every other text field, so a
            ' blank date is omitted rather than written as some default date.
            If String.IsNullOrWhiteSpace(m_INC_DATE) Then
                m_INC_DATE = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_EXP_DATE) Then
                m_EXP_DATE = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SURPLUS) Then
                m_SURPLUS = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_NEW_POL) Then
                m_NEW_POL = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_TERRITORY) Then
                m_TERRITORY = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_NOT_TYPE) Then
                m_NOT_TYPE = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_REASON_CD) Then
                m_REASON_CD = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_REASON_DESC) Then
                m_REASON_DESC = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_X_FACNAME) Then
                m_X_FACNAME = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Errors) Then
                m_Errors = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Forced_UWPeriod) Then
                m_Forced_UWPeriod = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Vehicle) Then
                m_Vehicle = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AGNT_PHONE) Then
                m_AGNT_PHONE = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Current_Amt_Due) Then
                m_Current_Amt_Due = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Due_Date) Then
                m_Due_Date = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_MO_UWPeriod) Then
                m_MO_UWPeriod = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PADWPopupAnswer) Then
                m_PADWPopupAnswer = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_VADWPopupAnswer) Then
                m_VADWPopupAnswer = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_VAHOMEPopupAnswer) Then
                m_VAHOMEPopupAnswer = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_MTDWPopupAnswer) Then
                m_MTDWPopupAnswer = Nothing
            End If
            ' ScanLine is the last text field covered. A text field added to the class but left
            ' out of this method would be written as an empty element whenever it holds
            ' String.Empty.
            If String.IsNullOrWhiteSpace(m_ScanLine) Then
                m_ScanLine = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after the object has been written and puts String.Empty back into every text field
        ''' that OnSerializingMethod set to Nothing, so the in-memory object again holds no Nothing
        ''' text. The round trip is not exact for whitespace-only text: a field holding "   " before
        ''' writing holds "" afterwards, because the spaces were replaced by Nothing and only
        ''' String.Empty is restored.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' The check is Is Nothing rather than IsNullOrWhiteSpace, since only Nothing needs
            ' undoing here; non-blank values were never changed by OnSerializingMethod.
            If m_INSTYPE Is Nothing Then
                m_INSTYPE = String.Empty
            End If
            If m_PO_NBR Is Nothing Then
                m_PO_NBR = String.Empty
            End If
            If m_CAT_NBR Is Nothing Then
                m_CAT_NBR = String.Empty
            End If
            If m_NAIC_NBR Is Nothing Then
                m_NAIC_NBR = String.Empty
            End If
            If m_BR_DESC Is Nothing Then
                m_BR_DESC = String.Empty
            End If
            If m_AGNT_NBR Is Nothing Then
                m_AGNT_NBR = String.Empty
            End If
            If m_AGNT_CO Is Nothing Then
                m_AGNT_CO = String.Empty
            End If
            If m_AGNT_CO2 Is Nothing Then
                m_AGNT_CO2 = String.Empty
            End If
            If m_AGNT_ADD1 Is Nothing Then
                m_AGNT_ADD1 = String.Empty
            End If
            If m_AGNT_ADD2 Is Nothing Then
                m_AGNT_ADD2 = String.Empty
            End If
            If m_AGNT_CITY Is Nothing Then
                m_AGNT_CITY = String.Empty
            End If
            If m_AGNT_STATE Is Nothing Then
                m_AGNT_STATE = String.Empty
            End If
            If m_AGNT_ZIP Is Nothing Then
                m_AGNT_ZIP = String.Empty
            End If
            If m_FN_INS_MSC Is Nothing Then
                m_FN_INS_MSC = String.Empty
            End If
            If m_FN_INS_NM1 Is Nothing Then
                m_FN_INS_NM1 = String.Empty
            End If
            If m_FN_INS_NM2 Is Nothing Then
                m_FN_INS_NM2 = String.Empty
            End If
            If m_FN_INS_AD1 Is Nothing Then
                m_FN_INS_AD1 = String.Empty
            End If
            If m_FN_INS_AD2 Is Nothing Then
                m_FN_INS_AD2 = String.Empty
            End If
            If m_FN_INS_CTY Is Nothing Then
                m_FN_INS_CTY = String.Empty
            End If
            If m_FN_INS_ST Is Nothing Then
                m_FN_INS_ST = String.Empty
            End If
            If m_FN_INS_ST2 Is Nothing Then
                m_FN_INS_ST2 = String.Empty
            End If
            If m_FN_INS_ZIP Is Nothing Then
                m_FN_INS_ZIP = String.Empty
            End If
            If m_FN_INS_COUNTRY Is Nothing Then
                m_FN_INS_COUNTRY = String.Empty
            End If
            If m_INC_DATE Is Nothing Then
                m_INC_DATE = String.Empty
            End If
            If m_EXP_DATE Is Nothing Then
                m_EXP_DATE = String.Empty
            End If
            If m_SURPLUS Is Nothing Then
                m_SURPLUS = String.Empty
            End If
            If m_NEW_POL Is Nothing Then
                m_NEW_POL = String.Empty
            End If
            If m_TERRITORY Is Nothing Then
                m_TERRITORY = String.Empty
            End If
            If m_NOT_TYPE Is Nothing Then
                m_NOT_TYPE = String.Empty
            End If
            If m_REASON_CD Is Nothing Then
                m_REASON_CD = String.Empty
            End If
            If m_REASON_DESC Is Nothing Then
                m_REASON_DESC = String.Empty
            End If
            If m_X_FACNAME Is Nothing Then
                m_X_FACNAME = String.Empty
            End If
            If m_Errors Is Nothing Then
                m_Errors = String.Empty
            End If
            If m_Forced_UWPeriod Is Nothing Then
                m_Forced_UWPeriod = String.Empty
            End If
            If m_Vehicle Is Nothing Then
                m_Vehicle = String.Empty
            End If
            If m_AGNT_PHONE Is Nothing Then
                m_AGNT_PHONE = String.Empty
            End If
            If m_Current_Amt_Due Is Nothing Then
                m_Current_Amt_Due = String.Empty
            End If
            If m_Due_Date Is Nothing Then
                m_Due_Date = String.Empty
            End If
            If m_MO_UWPeriod Is Nothing Then
                m_MO_UWPeriod = String.Empty
            End If
            If m_PADWPopupAnswer Is Nothing Then
                m_PADWPopupAnswer = String.Empty
            End If
            If m_VADWPopupAnswer Is Nothing Then
                m_VADWPopupAnswer = String.Empty
            End If
            If m_VAHOMEPopupAnswer Is Nothing Then
                m_VAHOMEPopupAnswer = String.Empty
            End If
            If m_MTDWPopupAnswer Is Nothing Then
                m_MTDWPopupAnswer = String.Empty
            End If
            If m_ScanLine Is Nothing Then
                m_ScanLine = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Runs after reading and applies the same Nothing-to-String.Empty pass to the new
        ''' instance. It is needed because DataContractSerializer does not run the String.Empty
        ''' initializers when it creates the object. A payload that omits, say, AGNT_ZIP leaves
        ''' m_AGNT_ZIP as Nothing until this method replaces it.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Value-type members and the two collections are not handled here. The value types
            ' already hold their defaults, and the collections are created by their getters on
            ' first read.
            If m_INSTYPE Is Nothing Then
                m_INSTYPE = String.Empty
            End If
            If m_PO_NBR Is Nothing Then
                m_PO_NBR = String.Empty
            End If
            If m_CAT_NBR Is Nothing Then
                m_CAT_NBR = String.Empty
            End If
            If m_NAIC_NBR Is Nothing Then
                m_NAIC_NBR = String.Empty
            End If
            If m_BR_DESC Is Nothing Then
                m_BR_DESC = String.Empty
            End If
            If m_AGNT_NBR Is Nothing Then
                m_AGNT_NBR = String.Empty
            End If
            If m_AGNT_CO Is Nothing Then
                m_AGNT_CO = String.Empty
            End If
            If m_AGNT_CO2 Is Nothing Then
                m_AGNT_CO2 = String.Empty
            End If
            If m_AGNT_ADD1 Is Nothing Then
                m_AGNT_ADD1 = String.Empty
            End If
            If m_AGNT_ADD2 Is Nothing Then
                m_AGNT_ADD2 = String.Empty
            End If
            If m_AGNT_CITY Is Nothing Then
                m_AGNT_CITY = String.Empty
            End If
            If m_AGNT_STATE Is Nothing Then
                m_AGNT_STATE = String.Empty
            End If
            If m_AGNT_ZIP Is Nothing Then
                m_AGNT_ZIP = String.Empty
            End If
            If m_FN_INS_MSC Is Nothing Then
                m_FN_INS_MSC = String.Empty
            End If
            If m_FN_INS_NM1 Is Nothing Then
                m_FN_INS_NM1 = String.Empty
            End If
            If m_FN_INS_NM2 Is Nothing Then
                m_FN_INS_NM2 = String.Empty
            End If
            If m_FN_INS_AD1 Is Nothing Then
                m_FN_INS_AD1 = String.Empty
            End If
            If m_FN_INS_AD2 Is Nothing Then
                m_FN_INS_AD2 = String.Empty
            End If
            If m_FN_INS_CTY Is Nothing Then
                m_FN_INS_CTY = String.Empty
            End If
            If m_FN_INS_ST Is Nothing Then
                m_FN_INS_ST = String.Empty
            End If
            If m_FN_INS_ST2 Is Nothing Then
                m_FN_INS_ST2 = String.Empty
            End If
            If m_FN_INS_ZIP Is Nothing Then
                m_FN_INS_ZIP = String.Empty
            End If
            If m_FN_INS_COUNTRY Is Nothing Then
                m_FN_INS_COUNTRY = String.Empty
            End If
            ' A payload without INC_DATE therefore yields String.Empty here, never a parsed or
            ' default date, since the member stays text throughout.
            If m_INC_DATE Is Nothing Then
                m_INC_DATE = String.Empty
            End If
            If m_EXP_DATE Is Nothing Then
                m_EXP_DATE = String.Empty
            End If
            If m_SURPLUS Is Nothing Then
                m_SURPLUS = String.Empty
            End If
            If m_NEW_POL Is Nothing Then
                m_NEW_POL = String.Empty
            End If
            If m_TERRITORY Is Nothing Then
                m_TERRITORY = String.Empty
            End If
            If m_NOT_TYPE Is Nothing Then
                m_NOT_TYPE = String.Empty
            End If
            If m_REASON_CD Is Nothing Then
                m_REASON_CD = String.Empty
            End If
            If m_REASON_DESC Is Nothing Then
                m_REASON_DESC = String.Empty
            End If
            If m_X_FACNAME Is Nothing Then
                m_X_FACNAME = String.Empty
            End If
            If m_Errors Is Nothing Then
                m_Errors = String.Empty
            End If
            If m_Forced_UWPeriod Is Nothing Then
                m_Forced_UWPeriod = String.Empty
            End If
            If m_Vehicle Is Nothing Then
                m_Vehicle = String.Empty
            End If
            If m_AGNT_PHONE Is Nothing Then
                m_AGNT_PHONE = String.Empty
            End If
            If m_Current_Amt_Due Is Nothing Then
                m_Current_Amt_Due = String.Empty
            End If
            If m_Due_Date Is Nothing Then
                m_Due_Date = String.Empty
            End If
            If m_MO_UWPeriod Is Nothing Then
                m_MO_UWPeriod = String.Empty
            End If
            If m_PADWPopupAnswer Is Nothing Then
                m_PADWPopupAnswer = String.Empty
            End If
            If m_VADWPopupAnswer Is Nothing Then
                m_VADWPopupAnswer = String.Empty
            End If
            If m_VAHOMEPopupAnswer Is Nothing Then
                m_VAHOMEPopupAnswer = String.Empty
            End If
            If m_MTDWPopupAnswer Is Nothing Then
                m_MTDWPopupAnswer = String.Empty
            End If
            ' ScanLine is the last text field restored. Once this method finishes, every text
            ' property of a freshly read object returns a non-Nothing string.
            If m_ScanLine Is Nothing Then
                m_ScanLine = String.Empty
            End If
        End Sub

    End Class
End Namespace
