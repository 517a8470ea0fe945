' Defines the integer codes that identify UI configuration packages, carried through binary and
' data-contract serialization. Each member's EnumMember value is the text of its own number, so
' the serialized form is that number. Renaming a member therefore leaves stored or transmitted
' data unchanged, while changing a number or its Value does not. Numbers are not grouped by
' family, so members that share a stem are scattered across the range. NA at zero is what any
' unassigned field of this type holds.
Namespace Enums.UIConfig

    ''' <summary>
    ''' Serializable lets the enum travel inside binary-serialized objects. The DataContract
    ''' attribute on the next line fixes the contract name at UIConfigPackageTypeId, so renaming the
    ''' enum type itself leaves that contract name unchanged.
    ''' </summary>
    <System.Serializable()>
    <System.Runtime.Serialization.DataContractAttribute([Name]:="UIConfigPackageTypeId")>
    Public Enum UIConfigPackageTypeId
        ''' <summary>
        ''' Zero is the default of any enum field or array element that is never assigned, so such a
        ''' field reads as NA rather than as a real package.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="0")> NA = 0
        ''' <summary>
        ''' The trailing digit only counts entries that share a stem and has no link to the numeric
        ''' value. For example, Driver1 is 1, while AdditionalInterest2 is 82 and
        ''' AdditionalInterest5 is 97. Look up the number rather than deriving it from the name.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="1")> Driver1 = 1
        <System.Runtime.Serialization.EnumMember(Value:="2")> AdditionalInterest1 = 2
        <System.Runtime.Serialization.EnumMember(Value:="3")> EmploymentInformation1 = 3
        <System.Runtime.Serialization.EnumMember(Value:="4")> EmploymentInformation2 = 4
        ''' <summary>
        ''' AccidentViolation1 to 3 happen to be consecutive (5, 6, 7), but most other families are
        ''' not, so adjacency cannot be assumed when selecting members by a numeric range.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="5")> AccidentViolation1 = 5
        <System.Runtime.Serialization.EnumMember(Value:="6")> AccidentViolation2 = 6
        <System.Runtime.Serialization.EnumMember(Value:="7")> AccidentViolation3 = 7
        ''' <summary>
        ''' Section coverage entries are spread out: SectionCoveragesOne2 is 85 and
        ''' SectionCoveragesTwo2 is 75. SectionCoverage1 at 42 is a separate, singular stem.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="8")> SectionCoveragesOne1 = 8
        <System.Runtime.Serialization.EnumMember(Value:="9")> SectionCoveragesTwo1 = 9
        <System.Runtime.Serialization.EnumMember(Value:="10")> SectionCoveragesOneAndTwo1 = 10
        ''' <summary>
        ''' PolicyDetail members fill the block 11 to 22, but more of them sit at 30, 93, 95, 96 and
        ''' 105. A range check on 11 to 22 alone would miss those.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="11")> PolicyDetailPA1 = 11
        <System.Runtime.Serialization.EnumMember(Value:="12")> PolicyDetailPH1 = 12
        <System.Runtime.Serialization.EnumMember(Value:="13")> PolicyDetailPIM1 = 13
        <System.Runtime.Serialization.EnumMember(Value:="14")> PolicyDetailCA1 = 14
        <System.Runtime.Serialization.EnumMember(Value:="15")> PolicyDetailCG1 = 15
        <System.Runtime.Serialization.EnumMember(Value:="16")> PolicyDetailCIM1 = 16
        <System.Runtime.Serialization.EnumMember(Value:="17")> PolicyDetailCPP1 = 17
        <System.Runtime.Serialization.EnumMember(Value:="18")> PolicyDetailCWC1 = 18
        <System.Runtime.Serialization.EnumMember(Value:="19")> PolicyDetailDF1 = 19
        <System.Runtime.Serialization.EnumMember(Value:="20")> PolicyDetailPF1 = 20
        <System.Runtime.Serialization.EnumMember(Value:="21")> PolicyDetailPU1 = 21
        <System.Runtime.Serialization.EnumMember(Value:="22")> PolicyDetailPW1 = 22
        <System.Runtime.Serialization.EnumMember(Value:="23")> BarnAndBuilding1 = 23
        <System.Runtime.Serialization.EnumMember(Value:="24")> ResidenceInformation1 = 24
        <System.Runtime.Serialization.EnumMember(Value:="25")> Rvwatercraft1 = 25
        <System.Runtime.Serialization.EnumMember(Value:="26")> InlandMarine1 = 26
        <System.Runtime.Serialization.EnumMember(Value:="27")> Vehicle1 = 27
        <System.Runtime.Serialization.EnumMember(Value:="28")> LossOfIncome1 = 28
        <System.Runtime.Serialization.EnumMember(Value:="29")> ResidenceInformation2 = 29
        <System.Runtime.Serialization.EnumMember(Value:="30")> PolicyDetailBOP1 = 30
        <System.Runtime.Serialization.EnumMember(Value:="31")> IRPM1 = 31
        <System.Runtime.Serialization.EnumMember(Value:="32")> IRPM2 = 32
        <System.Runtime.Serialization.EnumMember(Value:="33")> VehicleType1 = 33
        <System.Runtime.Serialization.EnumMember(Value:="34")> LossHistory1 = 34
        <System.Runtime.Serialization.EnumMember(Value:="35")> LossHistory2 = 35
        <System.Runtime.Serialization.EnumMember(Value:="36")> PeakSeason1 = 36
        <System.Runtime.Serialization.EnumMember(Value:="37")> PeakSeason2 = 37
        <System.Runtime.Serialization.EnumMember(Value:="38")> CoverageF1 = 38
        <System.Runtime.Serialization.EnumMember(Value:="39")> CoverageG1 = 39
        <System.Runtime.Serialization.EnumMember(Value:="40")> IncidentalLimits1 = 40
        <System.Runtime.Serialization.EnumMember(Value:="41")> OptionalCoverage1 = 41
        <System.Runtime.Serialization.EnumMember(Value:="42")> SectionCoverage1 = 42
        <System.Runtime.Serialization.EnumMember(Value:="43")> FarmProperty1 = 43
        <System.Runtime.Serialization.EnumMember(Value:="44")> Vehicle2 = 44
        <System.Runtime.Serialization.EnumMember(Value:="45")> Vehicle3 = 45
        <System.Runtime.Serialization.EnumMember(Value:="46")> PolicyInfo1 = 46
        <System.Runtime.Serialization.EnumMember(Value:="47")> PolicyInfo2 = 47
        ''' <summary>
        ''' LocationInformation shows how a family is scattered: 1 is 48, 2 to 5 are 63 to 66, 6 is
        ''' 70, 7 is 94, 8 is 120 and 9 is 123. So LocationInformation6 is 70, not 53.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="48")> LocationInformation1 = 48
        <System.Runtime.Serialization.EnumMember(Value:="49")> LocationToolStrip1 = 49
        <System.Runtime.Serialization.EnumMember(Value:="50")> GeneralPropertyInformation1 = 50
        <System.Runtime.Serialization.EnumMember(Value:="51")> GaragedInformation1 = 51
        <System.Runtime.Serialization.EnumMember(Value:="52")> SupplementalSurcharge1 = 52
        <System.Runtime.Serialization.EnumMember(Value:="53")> PriorCarrier1 = 53
        <System.Runtime.Serialization.EnumMember(Value:="54")> PriorCarrier2 = 54
        <System.Runtime.Serialization.EnumMember(Value:="55")> PriorCarrier3 = 55
        <System.Runtime.Serialization.EnumMember(Value:="56")> InlandMarineCoverageDetail_General1 = 56
        <System.Runtime.Serialization.EnumMember(Value:="57")> InlandMarineCoverageDetail_Personal1 = 57
        <System.Runtime.Serialization.EnumMember(Value:="58")> InlandMarineCoverageDetail_Farm1 = 58
        <System.Runtime.Serialization.EnumMember(Value:="59")> InlandMarineCoverageDetail_Other1 = 59
        <System.Runtime.Serialization.EnumMember(Value:="60")> InlandMarineCoverageDetail_Exhibit1 = 60
        <System.Runtime.Serialization.EnumMember(Value:="61")> ScheduledItems1 = 61
        <System.Runtime.Serialization.EnumMember(Value:="62")> ScheduledItems2 = 62
        <System.Runtime.Serialization.EnumMember(Value:="63")> LocationInformation2 = 63
        <System.Runtime.Serialization.EnumMember(Value:="64")> LocationInformation3 = 64
        <System.Runtime.Serialization.EnumMember(Value:="65")> LocationInformation4 = 65
        <System.Runtime.Serialization.EnumMember(Value:="66")> LocationInformation5 = 66
        <System.Runtime.Serialization.EnumMember(Value:="67")> ScheduledItems3 = 67
        <System.Runtime.Serialization.EnumMember(Value:="68")> CoverageSummary1 = 68
        <System.Runtime.Serialization.EnumMember(Value:="69")> CoverageSummary2 = 69
        <System.Runtime.Serialization.EnumMember(Value:="70")> LocationInformation6 = 70
        <System.Runtime.Serialization.EnumMember(Value:="71")> ScheduledItems4 = 71
        <System.Runtime.Serialization.EnumMember(Value:="72")> LossHistory3 = 72
        <System.Runtime.Serialization.EnumMember(Value:="73")> TieringInformation1 = 73
        <System.Runtime.Serialization.EnumMember(Value:="74")> TieringInformation2 = 74
        <System.Runtime.Serialization.EnumMember(Value:="75")> SectionCoveragesTwo2 = 75
        <System.Runtime.Serialization.EnumMember(Value:="76")> InlandMarine2 = 76
        <System.Runtime.Serialization.EnumMember(Value:="77")> TieringInformation3 = 77
        <System.Runtime.Serialization.EnumMember(Value:="78")> TieringInformation4 = 78
        <System.Runtime.Serialization.EnumMember(Value:="79")> TieringInformation5 = 79
        <System.Runtime.Serialization.EnumMember(Value:="80")> FarmMachineryOpenPerils1 = 80
        <System.Runtime.Serialization.EnumMember(Value:="81")> FarmMachineryOpenPerils2 = 81
        <System.Runtime.Serialization.EnumMember(Value:="82")> AdditionalInterest2 = 82
        <System.Runtime.Serialization.EnumMember(Value:="83")> AdditionalInterest3 = 83
        <System.Runtime.Serialization.EnumMember(Value:="84")> AdditionalInterest4 = 84
        <System.Runtime.Serialization.EnumMember(Value:="85")> SectionCoveragesOne2 = 85
        <System.Runtime.Serialization.EnumMember(Value:="86")> GaragedInformation2 = 86
        <System.Runtime.Serialization.EnumMember(Value:="87")> AdditionalInsured1 = 87
        <System.Runtime.Serialization.EnumMember(Value:="88")> AdditionalInsured2 = 88
        <System.Runtime.Serialization.EnumMember(Value:="89")> HomeBasedBusiness1 = 89
        <System.Runtime.Serialization.EnumMember(Value:="90")> HomeBasedBusiness2 = 90
        <System.Runtime.Serialization.EnumMember(Value:="91")> BarnAndBuilding2 = 91
        <System.Runtime.Serialization.EnumMember(Value:="92")> BarnAndBuilding3 = 92
        <System.Runtime.Serialization.EnumMember(Value:="93")> PolicyDetailCC1 = 93
        <System.Runtime.Serialization.EnumMember(Value:="94")> LocationInformation7 = 94
        <System.Runtime.Serialization.EnumMember(Value:="95")> PolicyDetailCPR1 = 95
        <System.Runtime.Serialization.EnumMember(Value:="96")> PolicyDetailCGL1 = 96
        <System.Runtime.Serialization.EnumMember(Value:="97")> AdditionalInterest5 = 97
        <System.Runtime.Serialization.EnumMember(Value:="98")> GlClassificationAddEdit1 = 98
        <System.Runtime.Serialization.EnumMember(Value:="99")> GlClassificationAddEdit2 = 99
        <System.Runtime.Serialization.EnumMember(Value:="100")> ClassificationControl1 = 100
        <System.Runtime.Serialization.EnumMember(Value:="101")> ClassificationControl2 = 101
        <System.Runtime.Serialization.EnumMember(Value:="102")> ClassificationControl3 = 102
        <System.Runtime.Serialization.EnumMember(Value:="103")> InlandMarineDataGrid1 = 103
        ''' <summary>
        ''' Dwelling and PolicyInfoCU (118) carry no trailing digit, unlike the members around them.
        ''' Use their names as they stand.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="104")> Dwelling = 104
        <System.Runtime.Serialization.EnumMember(Value:="105")> PolicyDetailCU1 = 105
        ''' <summary>
        ''' Values 106 to 108 are not defined, so numbering jumps from PolicyDetailCU1 at 105 to
        ''' CoverageSummary3 at 109. A number in this gap, in 110 to 113 or above 135 matches no
        ''' member. DataContractSerializer cannot read such a number back into this enum, although a
        ''' plain integer cast still produces an unnamed value.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="109")> CoverageSummary3 = 109
        ''' <summary>
        ''' The AccidentViolationDataGrid stem (114 to 117, consecutive) is distinct from
        ''' AccidentViolation1 to 3 at 5 to 7. Code matching one family does not match the other.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="114")> AccidentViolationDataGrid1 = 114
        <System.Runtime.Serialization.EnumMember(Value:="115")> AccidentViolationDataGrid2 = 115
        <System.Runtime.Serialization.EnumMember(Value:="116")> AccidentViolationDataGrid3 = 116
        <System.Runtime.Serialization.EnumMember(Value:="117")> AccidentViolationDataGrid4 = 117
        <System.Runtime.Serialization.EnumMember(Value:="118")> PolicyInfoCU = 118
        <System.Runtime.Serialization.EnumMember(Value:="119")> ResidenceInformation3 = 119
        <System.Runtime.Serialization.EnumMember(Value:="120")> LocationInformation8 = 120
        <System.Runtime.Serialization.EnumMember(Value:="121")> BarnAndBuilding4 = 121
        <System.Runtime.Serialization.EnumMember(Value:="122")> BarnAndBuilding5 = 122
        <System.Runtime.Serialization.EnumMember(Value:="123")> LocationInformation9 = 123
        <System.Runtime.Serialization.EnumMember(Value:="124")> CoverageSummary4 = 124
        <System.Runtime.Serialization.EnumMember(Value:="125")> PolicyInfo3 = 125
        <System.Runtime.Serialization.EnumMember(Value:="126")> BarnAndBuilding6 = 126
        <System.Runtime.Serialization.EnumMember(Value:="127")> Acreage1 = 127
        <System.Runtime.Serialization.EnumMember(Value:="128")> Acreage2 = 128
        <System.Runtime.Serialization.EnumMember(Value:="129")> RVWatercraftMotorAddEditForm1 = 129
        <System.Runtime.Serialization.EnumMember(Value:="130")> RVWatercraftTrailerAddEditForm1 = 130
        <System.Runtime.Serialization.EnumMember(Value:="131")> RVWatercraftEquipmentAddEditForm1 = 131
        <System.Runtime.Serialization.EnumMember(Value:="132")> ScheduledItems5 = 132
        <System.Runtime.Serialization.EnumMember(Value:="133")> LossHistoryDataGrid1 = 133
        <System.Runtime.Serialization.EnumMember(Value:="134")> LossHistoryDataGrid2 = 134
        ''' <summary>
        ''' A new member takes an unused number, with an EnumMember Value equal to it, and every
        ''' existing number stays as it is.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="135")> ScheduledItems6 = 135
    End Enum

End Namespace
