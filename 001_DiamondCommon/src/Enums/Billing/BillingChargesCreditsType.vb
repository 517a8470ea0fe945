' Codes each billing detail's charge or credit type with explicit, non-contiguous values from 0 to
' 187; members are declared mostly alphabetically, with the premium audit and monthly billing
' entries placed at the end, so positions carry no meaning.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    ''' <summary>
    ''' Identifies the particular type of charge or credit for a billing detail on a policy's account
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="BillingChargesCreditsType")>
    Public Enum BillingChargesCreditsType

        <EnumMember(Value:="0")>
        None = 0

        ''' <summary>
        ''' AgencyFee at 171 sits directly below PremiumAuditInstallment1 at 172, so that
        ''' installment series has no room to grow downward.
        ''' </summary>
        <EnumMember(Value:="171")>
        AgencyFee = 171

        <EnumMember(Value:="44")>
        BalanceDue = 44

        ''' <summary>
        ''' Cancellation, endorsement and reinstatement entries form a block from 27 to 34: EndtPrem
        ''' 27, EndtCred 28, EndtMchg 29, CanPrem 30, CanCred 31, ReinstatePrem 32, ReinstateCred
        ''' 33, ReinstateMchg 34.
        ''' </summary>
        <EnumMember(Value:="31")>
        CanCred = 31

        <EnumMember(Value:="30")>
        CanPrem = 30

        <EnumMember(Value:="161")>
        ChangeInstallmentDeductionDay = 161

        ''' <summary>
        ''' Values 153 through 187 form one unbroken run, so unused numbers lie lower, for example
        ''' 91 to 130 and 150 to 152.
        ''' </summary>
        <EnumMember(Value:="153")>
        ConversionPremiumBalance = 153

        <EnumMember(Value:="48")>
        CredFuture = 48

        <EnumMember(Value:="167")>
        EditCreditCardInformation = 167

        <EnumMember(Value:="165")>
        EditEFTInformation = 165

        <EnumMember(Value:="166")>
        EFTFileGenerated = 166

        <EnumMember(Value:="28")>
        EndtCred = 28

        <EnumMember(Value:="133")>
        EndtInFuture = 133

        <EnumMember(Value:="29")>
        EndtMchg = 29

        <EnumMember(Value:="27")>
        EndtPrem = 27

        <EnumMember(Value:="164")>
        ExtendCancelDate = 164

        ''' <summary>
        ''' Installments 1 to 12 use values equal to their number, so Install1 is 1 and Install12 is
        ''' 12.
        ''' </summary>
        <EnumMember(Value:="1")>
        Install1 = 1

        ''' <summary>
        ''' The alphabetical listing places Install10Infuture (143) and Install11 right after
        ''' Install10, so the numeric sequence has to be read from the values.
        ''' </summary>
        <EnumMember(Value:="10")>
        Install10 = 10

        <EnumMember(Value:="143")>
        Install10Infuture = 143

        <EnumMember(Value:="11")>
        Install11 = 11

        <EnumMember(Value:="144")>
        Install11Infuture = 144

        <EnumMember(Value:="12")>
        Install12 = 12

        <EnumMember(Value:="145")>
        Install12Infuture = 145

        ''' <summary>
        ''' Installments 13 to 52 restart at 51, giving value = number + 38: Install13 is 51,
        ''' Install20 is 58 and Install52 is 90.
        ''' </summary>
        <EnumMember(Value:="51")>
        Install13 = 51

        <EnumMember(Value:="52")>
        Install14 = 52

        <EnumMember(Value:="53")>
        Install15 = 53

        <EnumMember(Value:="54")>
        Install16 = 54

        <EnumMember(Value:="55")>
        Install17 = 55

        <EnumMember(Value:="56")>
        Install18 = 56

        <EnumMember(Value:="57")>
        Install19 = 57

        ''' <summary>
        ''' Future-dated forms of installments 1 to 12 use number + 133, so Install1Infuture is 134
        ''' and Install12Infuture is 145; installments above 12 have no future form here.
        ''' </summary>
        <EnumMember(Value:="134")>
        Install1Infuture = 134

        <EnumMember(Value:="2")>
        Install2 = 2

        <EnumMember(Value:="58")>
        Install20 = 58

        <EnumMember(Value:="59")>
        Install21 = 59

        <EnumMember(Value:="60")>
        Install22 = 60

        <EnumMember(Value:="61")>
        Install23 = 61

        <EnumMember(Value:="62")>
        Install24 = 62

        <EnumMember(Value:="63")>
        Install25 = 63

        <EnumMember(Value:="64")>
        Install26 = 64

        <EnumMember(Value:="65")>
        Install27 = 65

        <EnumMember(Value:="66")>
        Install28 = 66

        <EnumMember(Value:="67")>
        Install29 = 67

        <EnumMember(Value:="135")>
        Install2Infuture = 135

        <EnumMember(Value:="3")>
        Install3 = 3

        <EnumMember(Value:="68")>
        Install30 = 68

        <EnumMember(Value:="69")>
        Install31 = 69

        <EnumMember(Value:="70")>
        Install32 = 70

        <EnumMember(Value:="71")>
        Install33 = 71

        <EnumMember(Value:="72")>
        Install34 = 72

        <EnumMember(Value:="73")>
        Install35 = 73

        <EnumMember(Value:="74")>
        Install36 = 74

        <EnumMember(Value:="75")>
        Install37 = 75

        <EnumMember(Value:="76")>
        Install38 = 76

        <EnumMember(Value:="77")>
        Install39 = 77

        <EnumMember(Value:="136")>
        Install3Infuture = 136

        <EnumMember(Value:="4")>
        Install4 = 4

        <EnumMember(Value:="78")>
        Install40 = 78

        <EnumMember(Value:="79")>
        Install41 = 79

        <EnumMember(Value:="80")>
        Install42 = 80

        <EnumMember(Value:="81")>
        Install43 = 81

        <EnumMember(Value:="82")>
        Install44 = 82

        <EnumMember(Value:="83")>
        Install45 = 83

        <EnumMember(Value:="84")>
        Install46 = 84

        <EnumMember(Value:="85")>
        Install47 = 85

        <EnumMember(Value:="86")>
        Install48 = 86

        <EnumMember(Value:="87")>
        Install49 = 87

        <EnumMember(Value:="137")>
        Install4Infuture = 137

        <EnumMember(Value:="5")>
        Install5 = 5

        <EnumMember(Value:="88")>
        Install50 = 88

        <EnumMember(Value:="89")>
        Install51 = 89

        <EnumMember(Value:="90")>
        Install52 = 90

        <EnumMember(Value:="138")>
        Install5Infuture = 138

        <EnumMember(Value:="6")>
        Install6 = 6

        <EnumMember(Value:="139")>
        Install6Infuture = 139

        <EnumMember(Value:="7")>
        Install7 = 7

        <EnumMember(Value:="140")>
        Install7Infuture = 140

        <EnumMember(Value:="8")>
        Install8 = 8

        <EnumMember(Value:="141")>
        Install8Infuture = 141

        <EnumMember(Value:="9")>
        Install9 = 9

        <EnumMember(Value:="142")>
        Install9Infuture = 142

        <EnumMember(Value:="163")>
        InvoiceDueDateChange = 163

        <EnumMember(Value:="157")>
        LateFee = 157

        ''' <summary>
        ''' MChg here is 154 and SChg is 25, while BillingChargeTypeCategory gives Mchg 3 and Schg
        ''' 2, so similar names across these enums do not share values.
        ''' </summary>
        <EnumMember(Value:="154")>
        MChg = 154

        <EnumMember(Value:="49")>
        MChgFuture = 49

        <EnumMember(Value:="26")>
        MiscellaneousChargeInstallment = 26

        <EnumMember(Value:="45")>
        NsfChargeFee = 45

        <EnumMember(Value:="156")>
        PayPlanChange = 156

        ''' <summary>
        ''' PremFuture 47, CredFuture 48 and MChgFuture 49 are consecutive, whereas
        ''' MonhtlyBillPremFuture and MonhtlyBillCredFuture take 184 and 185.
        ''' </summary>
        <EnumMember(Value:="47")>
        PremFuture = 47

        <EnumMember(Value:="155")>
        Prorated = 155

        <EnumMember(Value:="187")>
        RatingAdjustment = 187

        <EnumMember(Value:="159")>
        RecalculateFutureInstallments = 159

        <EnumMember(Value:="160")>
        RecalculateInstallsAfterDivRefund = 160

        <EnumMember(Value:="33")>
        ReinstateCred = 33

        <EnumMember(Value:="34")>
        ReinstateMchg = 34

        <EnumMember(Value:="32")>
        ReinstatePrem = 32

        <EnumMember(Value:="158")>
        RenewalBalance = 158

        ''' <summary>
        ''' RenInstall1 takes 13, the value just after Install12, separate from the 51 to 90 range
        ''' of the higher installments.
        ''' </summary>
        <EnumMember(Value:="13")>
        RenInstall1 = 13

        ''' <summary>
        ''' Reversal is 24 here, the same as in BillingCashType, while the Adjustment enum numbers
        ''' its Reversal 23.
        ''' </summary>
        <EnumMember(Value:="24")>
        Reversal = 24

        <EnumMember(Value:="148")>
        ReversalWaiveMChg = 148

        ''' <summary>
        ''' The waive block holds WaivePrem 41, WaiveSChg 42 and WaiveMChg 43, and their reversals
        ''' take 146, 147 and 148 in the same premium, service charge, miscellaneous charge order.
        ''' </summary>
        <EnumMember(Value:="146")>
        ReversalWaivePrem = 146

        <EnumMember(Value:="147")>
        ReversalWaiveSChg = 147

        <EnumMember(Value:="162")>
        ReferredToCollections = 162

        <EnumMember(Value:="25")>
        SChg = 25

        <EnumMember(Value:="50")>
        SpecialInstall = 50

        <EnumMember(Value:="149")>
        TransInFuture = 149

        <EnumMember(Value:="43")>
        WaiveMChg = 43

        <EnumMember(Value:="41")>
        WaivePrem = 41

        <EnumMember(Value:="42")>
        WaiveSChg = 42

        ''' <summary>
        ''' WriteOff at 131 and EndtInFuture at 133 leave 132 unused.
        ''' </summary>
        <EnumMember(Value:="131")>
        WriteOff = 131

        <EnumMember(Value:="168")>
        PremiumAuditPremium = 168

        <EnumMember(Value:="169")>
        PremiumAuditCredit = 169

        <EnumMember(Value:="170")>
        CommissionAdjustment = 170

        ''' <summary>
        ''' Premium audit installments 1 to 12 use number + 171, so PremiumAuditInstallment1 is 172
        ''' and PremiumAuditInstallment12 is 183.
        ''' </summary>
        <EnumMember(Value:="172")>
        PremiumAuditInstallment1 = 172

        <EnumMember(Value:="173")>
        PremiumAuditInstallment2 = 173

        <EnumMember(Value:="174")>
        PremiumAuditInstallment3 = 174

        <EnumMember(Value:="175")>
        PremiumAuditInstallment4 = 175

        <EnumMember(Value:="176")>
        PremiumAuditInstallment5 = 176

        <EnumMember(Value:="177")>
        PremiumAuditInstallment6 = 177

        <EnumMember(Value:="178")>
        PremiumAuditInstallment7 = 178

        <EnumMember(Value:="179")>
        PremiumAuditInstallment8 = 179

        <EnumMember(Value:="180")>
        PremiumAuditInstallment9 = 180

        <EnumMember(Value:="181")>
        PremiumAuditInstallment10 = 181

        <EnumMember(Value:="182")>
        PremiumAuditInstallment11 = 182

        <EnumMember(Value:="183")>
        PremiumAuditInstallment12 = 183

        <EnumMember(Value:="184")>
        MonhtlyBillPremFuture = 184

        <EnumMember(Value:="185")>
        MonhtlyBillCredFuture = 185

        ''' <summary>
        ''' PremAuditInFuture at 186 and RatingAdjustment at 187 are the highest values, so a member
        ''' added above them starts at 188.
        ''' </summary>
        <EnumMember(Value:="186")>
        PremAuditInFuture = 186

    End Enum

End Namespace
