' Holds the credit and debit settings for one other-structures unit at a location, as a
' serializable detail object mapped to columns through DataField attributes. It covers fire alarm,
' sprinkler and two classes of windstorm protective device, each held as a flag or Long with a
' separate Decimal amount. Every setter passes its value, the data-member name and True to the
' inherited SetFieldValue. The three IdValue getters store an empty IdValue when the field is
' Nothing, so they never return Nothing. Every property except PackagePartNum is Overridable, and
' the class defines no serialization callbacks.
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization
Namespace Objects.Policy
<Serializable(),
DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
KnownType(GetType(AdditionalInterest)),
Attributes.DataLoader("Connection_Company", "OtherStructuresCreditsAndDebits"),
Attributes.DataTable("Connection_Company", "OtherStructuresCreditsAndDebits", "", New String() {"policy_id", "policyimage_num", "otherstructures_num", "location_num", "otherstructurescreditsanddebits_num"})>
Partial Public Class OtherStructuresCreditsAndDebits
    Inherits Diamond.Common.Objects.InsPolicyDetailTableObject
    Implements IPDetObjWithPackagePartNum,
               IPDetObjWithUnitNum

#Region "Parent Key Interface Implementation"
    ''' <summary>
    ''' Names the same field that UnitNum exposes (DataMember OtherStructuresNum). The row's own
    ''' number is kept separately in OtherStructuresCreditsAndDebitsNum, which is the last column in
    ''' the DataTable key list.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
        Return "OtherStructuresNum"
    End Function
    ''' <summary>
    ''' Must match the DataField column on m_OtherStructuresNum and the otherstructures_num entry in
    ''' the class's DataTable key list.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
        Return "otherstructures_num"
    End Function
    Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        Throw New NotImplementedException
    End Sub


#End Region

#Region " Field Properties "


#End Region

    ''' <summary>
    ''' The DataTable key list has five columns. Three of them (otherstructures_num, location_num
    ''' and otherstructurescreditsanddebits_num) are held here as IdValue fields; policy_id and
    ''' policyimage_num are not declared in this class.
    ''' </summary>
    <Attributes.DataField("otherstructures_num")>
    <DataMember(name:="OtherStructuresNum", EmitDefaultValue:=false)>
    Protected m_OtherStructuresNum As IdValue
    ''' <summary>
    ''' The base getter stores a new IdValue on first read. After that, the field is no longer
    ''' Nothing, so it is serialized even though EmitDefaultValue is false.
    ''' </summary>
    Public Overridable Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            If(m_OtherStructuresNum Is Nothing) Then
                m_OtherStructuresNum = New IdValue()
            End If
            Return m_OtherStructuresNum
        End Get
        Set(ByVal Value As IdValue)
            SetFieldValue(m_OtherStructuresNum, Value, "OtherStructuresNum", True)
        End Set
    End Property
    <Attributes.DataField("otherstructurescreditsanddebits_num")>
    <DataMember(name:="OtherStructuresCreditsAndDebitsNum", EmitDefaultValue:=false)>
    Protected m_OtherStructuresCreditsAndDebitsNum As IdValue
    ''' <summary>
    ''' Reading this property on a fresh object also creates and keeps an empty IdValue, exactly as
    ''' the UnitNum getter does.
    ''' </summary>
    Public Overridable Property OtherStructuresCreditsAndDebitsNum() As IdValue
        Get
            If(m_OtherStructuresCreditsAndDebitsNum Is Nothing) Then
                m_OtherStructuresCreditsAndDebitsNum = New IdValue()
            End If
            Return m_OtherStructuresCreditsAndDebitsNum
        End Get
        Set(ByVal Value As IdValue)
            SetFieldValue(m_OtherStructuresCreditsAndDebitsNum, Value, "OtherStructuresCreditsAndDebitsNum", True)
        End Set
    End Property
    <Attributes.DataField("location_num")>
    <DataMember(name:="LocationNum", EmitDefaultValue:=false)>
    Protected m_LocationNum As IdValue
    ''' <summary>
    ''' An IdValue here, whereas OtherStructureSpecific.LocationNum is an Integer. The same column
    ''' name, location_num, therefore has different types in the two classes.
    ''' </summary>
    Public Overridable Property LocationNum() As IdValue
        Get
            If(m_LocationNum Is Nothing) Then
                m_LocationNum = New IdValue()
            End If
            Return m_LocationNum
        End Get
        Set(ByVal Value As IdValue)
            SetFieldValue(m_LocationNum, Value, "LocationNum", True)
        End Set
    End Property
    <Attributes.DataField("packagepart_num")>
    <DataMember(name:="PackagePartNum", EmitDefaultValue:=false)>
    Protected m_PackagePartNum As Integer
    ''' <summary>
    ''' The only property in this class that is not Overridable.
    ''' </summary>
    Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_PackagePartNum, Value, "PackagePartNum", True)
        End Set
    End Property
    ''' <summary>
    ''' The flag and its amount are stored independently, and nothing here links them. Setting
    ''' FireAlarmCredit to False leaves FireAlarmCreditAmount at its previous value.
    ''' </summary>
    <Attributes.DataField("fire_alarm_credit")>
    <DataMember(name:="FireAlarmCredit", EmitDefaultValue:=false)>
    Protected m_FireAlarmCredit As Boolean
    Public Overridable Property FireAlarmCredit() As Boolean
        Get
            Return m_FireAlarmCredit
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(m_FireAlarmCredit, Value, "FireAlarmCredit", True)
        End Set
    End Property
    ''' <summary>
    ''' With EmitDefaultValue:=false, a False flag or a 0 amount is omitted during serialization and
    ''' reads back as the type's default.
    ''' </summary>
    <Attributes.DataField("fire_alarm_credit_amount")>
    <DataMember(name:="FireAlarmCreditAmount", EmitDefaultValue:=false)>
    Protected m_FireAlarmCreditAmount As Decimal
    Public Overridable Property FireAlarmCreditAmount() As Decimal
        Get
            Return m_FireAlarmCreditAmount
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_FireAlarmCreditAmount, Value, "FireAlarmCreditAmount", True)
        End Set
    End Property
    <Attributes.DataField("sprinkler_credit")>
    <DataMember(name:="SprinklerCredit", EmitDefaultValue:=false)>
    Protected m_SprinklerCredit As Boolean
    ''' <summary>
    ''' Like FireAlarmCredit, this flag has no tie to SprinklerCreditAmount; each keeps whatever
    ''' value was last set.
    ''' </summary>
    Public Overridable Property SprinklerCredit() As Boolean
        Get
            Return m_SprinklerCredit
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(m_SprinklerCredit, Value, "SprinklerCredit", True)
        End Set
    End Property
    <Attributes.DataField("sprinkler_credit_amount")>
    <DataMember(name:="SprinklerCreditAmount", EmitDefaultValue:=false)>
    Protected m_SprinklerCreditAmount As Decimal
    Public Overridable Property SprinklerCreditAmount() As Decimal
        Get
            Return m_SprinklerCreditAmount
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_SprinklerCreditAmount, Value, "SprinklerCreditAmount", True)
        End Set
    End Property
    ''' <summary>
    ''' Stored as a Long rather than a Boolean, unlike the fire alarm and sprinkler credits. A value
    ''' of 0 is omitted from serialized output and reads back as 0.
    ''' </summary>
    <Attributes.DataField("windstorm_protective_device_credit_classa")>
    <DataMember(name:="WindstormProtectiveDeviceCreditClassA", EmitDefaultValue:=false)>
    Protected m_WindstormProtectiveDeviceCreditClassA As Long
    Public Overridable Property WindstormProtectiveDeviceCreditClassA() As Long
        Get
            Return m_WindstormProtectiveDeviceCreditClassA
        End Get
        Set(ByVal Value As Long)
            SetFieldValue(m_WindstormProtectiveDeviceCreditClassA, Value, "WindstormProtectiveDeviceCreditClassA", True)
        End Set
    End Property
    <Attributes.DataField("windstorm_protective_device_credit_classa_amount")>
    <DataMember(name:="WindstormProtectiveDeviceCreditClassAAmount", EmitDefaultValue:=false)>
    Protected m_WindstormProtectiveDeviceCreditClassAAmount As Decimal
    ''' <summary>
    ''' The amount is independent of the ClassA value above, so a non-zero amount can sit beside a
    ''' ClassA value of 0.
    ''' </summary>
    Public Overridable Property WindstormProtectiveDeviceCreditClassAAmount() As Decimal
        Get
            Return m_WindstormProtectiveDeviceCreditClassAAmount
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_WindstormProtectiveDeviceCreditClassAAmount, Value, "WindstormProtectiveDeviceCreditClassAAmount", True)
        End Set
    End Property
    <Attributes.DataField("windstorm_protective_device_credit_classb")>
    <DataMember(name:="WindstormProtectiveDeviceCreditClassB", EmitDefaultValue:=false)>
    Protected m_WindstormProtectiveDeviceCreditClassB As Long
    ''' <summary>
    ''' Same shape as ClassA: a Long that is omitted from output when 0, with its own separate
    ''' Decimal amount below.
    ''' </summary>
    Public Overridable Property WindstormProtectiveDeviceCreditClassB() As Long
        Get
            Return m_WindstormProtectiveDeviceCreditClassB
        End Get
        Set(ByVal Value As Long)
            SetFieldValue(m_WindstormProtectiveDeviceCreditClassB, Value, "WindstormProtectiveDeviceCreditClassB", True)
        End Set
    End Property
    <Attributes.DataField("windstorm_protective_device_credit_classb_amount")>
    <DataMember(name:="WindstormProtectiveDeviceCreditClassBAmount", EmitDefaultValue:=false)>
    Protected m_WindstormProtectiveDeviceCreditClassBAmount As Decimal
    ''' <summary>
    ''' Like every Decimal amount in this class, it defaults to 0 and is left out of serialized data
    ''' when 0.
    ''' </summary>
    Public Overridable Property WindstormProtectiveDeviceCreditClassBAmount() As Decimal
        Get
            Return m_WindstormProtectiveDeviceCreditClassBAmount
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_WindstormProtectiveDeviceCreditClassBAmount, Value, "WindstormProtectiveDeviceCreditClassBAmount", True)
        End Set
    End Property
End Class
End Namespace
