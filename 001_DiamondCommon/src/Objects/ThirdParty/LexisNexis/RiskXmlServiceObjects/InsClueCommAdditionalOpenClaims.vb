' Plain data classes that XmlSerializer maps to and from the additional-open-claims part of a
' response in the urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace. The object graph nests
' one level per class: the open-claims root holds line-of-business summaries and claim details,
' and each summary holds a totals block and reporting periods. Each reporting period holds
' carriers, and each carrier holds policies. Every property setter first stores the value and then
' raises PropertyChanged with the property's name, so bound listeners see each assignment. Several
' value-type elements are paired with Boolean ...Specified flags, which decide whether the element
' is written and record whether it was read.
Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
'''<remarks/>
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 SerializableAttribute(),  _
 DebuggerStepThroughAttribute(),  _
 DesignerCategoryAttribute("code"),  _
 XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Partial Public Class InsClueCommAdditionalOpenClaims
    Inherits Object
    Implements INotifyPropertyChanged
    
    ''' <summary>
    ''' Backing store for LineofBusinessSummary. When it is Nothing, XmlSerializer writes no
    ''' LineofBusinessSummary wrapper element. When it is set, each entry becomes a LineofBusiness
    ''' element inside that wrapper, placed first because of Order 0.
    ''' </summary>
    Private lineofBusinessSummaryField() As InsClueCommAdditionalOpenClaimsLOBType
    
    ''' <summary>
    ''' Backing store for ClaimDetails. Each entry is written as a Claim element inside a
    ''' ClaimDetails wrapper, after the summaries because of Order 1.
    ''' </summary>
    Private claimDetailsField() As InsClueCommClaimType
    
    '''<remarks/>
    <XmlArrayAttribute(Order:=0),  _
     XmlArrayItemAttribute("LineofBusiness", IsNullable:=false)>  _
    Public Property LineofBusinessSummary() As InsClueCommAdditionalOpenClaimsLOBType()
        Get
            ' Returns the stored array itself rather than a copy. Replacing an element inside that
            ' array changes this object without going through the setter, so no PropertyChanged is
            ' raised.
            Return Me.lineofBusinessSummaryField
        End Get
        Set
            Me.lineofBusinessSummaryField = value
            ' The event is raised after the field is assigned, so a handler that reads the
            ' property sees the new value. There is no equality check, so assigning the same array
            ' again still raises the event.
            Me.RaisePropertyChanged("LineofBusinessSummary")
        End Set
    End Property
    
    '''<remarks/>
    <XmlArrayAttribute(Order:=1),  _
     XmlArrayItemAttribute("Claim", IsNullable:=false)>  _
    Public Property ClaimDetails() As InsClueCommClaimType()
        Get
            Return Me.claimDetailsField
        End Get
        Set
            Me.claimDetailsField = value
            ' The same store-then-notify order as LineofBusinessSummary. Only replacing the whole
            ' array notifies; editing individual claims does not.
            Me.RaisePropertyChanged("ClaimDetails")
        End Set
    End Property
    
    ''' <summary>
    ''' Event required by INotifyPropertyChanged. Every setter in this class raises it through
    ''' RaisePropertyChanged.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Shared notification helper. It is Protected so partial or derived parts of the class can
    ''' raise the event too. A VB RaiseEvent with no attached handlers does nothing, so setters work
    ''' without subscribers.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 SerializableAttribute(),  _
 DebuggerStepThroughAttribute(),  _
 DesignerCategoryAttribute("code"),  _
 XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Partial Public Class InsClueCommAdditionalOpenClaimsLOBType
    Inherits Object
    Implements INotifyPropertyChanged
    
    ''' <summary>
    ''' Kept as a raw string with no validation or trimming. Whatever text the XML holds is stored
    ''' as is, and Nothing omits the element when writing.
    ''' </summary>
    Private lineofBusinessCodeField As String
    
    ''' <summary>
    ''' A reference type with no Specified flag. Nothing here simply leaves the
    ''' TotalAllPeriodsByLineOfBusiness element out.
    ''' </summary>
    Private totalAllPeriodsByLineOfBusinessField As TotalsAllPeriodsByLobType
    
    ''' <summary>
    ''' Unlike the XmlArray properties, this array uses XmlElement. Each period is therefore written
    ''' as a ReportingPeriod element directly inside the line-of-business element, with no wrapper
    ''' element around the group.
    ''' </summary>
    Private reportingPeriodField() As InsClueCommLOBReportingPeriodType
    
    '''<remarks/>
    <XmlElementAttribute(Order:=0)>  _
    Public Property LineofBusinessCode() As String
        Get
            Return Me.lineofBusinessCodeField
        End Get
        Set
            Me.lineofBusinessCodeField = value
            Me.RaisePropertyChanged("LineofBusinessCode")
        End Set
    End Property
    
    '''<remarks/>
    <XmlElementAttribute(Order:=1)>  _
    Public Property TotalAllPeriodsByLineOfBusiness() As TotalsAllPeriodsByLobType
        Get
            Return Me.totalAllPeriodsByLineOfBusinessField
        End Get
        Set
            Me.totalAllPeriodsByLineOfBusinessField = value
            Me.RaisePropertyChanged("TotalAllPeriodsByLineOfBusiness")
        End Set
    End Property
    
    '''<remarks/>
    <XmlElementAttribute("ReportingPeriod", Order:=2)>  _
    Public Property ReportingPeriod() As InsClueCommLOBReportingPeriodType()
        Get
            ' Returns the live array, so in-place edits to periods bypass change notification.
            Return Me.reportingPeriodField
        End Get
        Set
            Me.reportingPeriodField = value
            ' Notifies only when the whole period array is replaced.
            Me.RaisePropertyChanged("ReportingPeriod")
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 SerializableAttribute(),  _
 DebuggerStepThroughAttribute(),  _
 DesignerCategoryAttribute("code"),  _
 XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Partial Public Class TotalsAllPeriodsByLobType
    Inherits Object
    Implements INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds 0 until set or read. On its own, 0 cannot tell a reported zero from a missing element;
    ''' TotalClaimsSpecified makes that distinction.
    ''' </summary>
    Private totalClaimsField As Integer
    
    ''' <summary>
    ''' Controls whether TotalClaims is written. For example, setting TotalClaims to 3 alone writes
    ''' nothing; XmlSerializer writes the TotalClaims element only after this flag is True. When
    ''' reading, the serializer sets the flag True whenever the element is present.
    ''' </summary>
    Private totalClaimsFieldSpecified As Boolean
    
    ''' <summary>
    ''' Optional in the same way as TotalClaims, and written only when TotalOpenClaimsSpecified is
    ''' True.
    ''' </summary>
    Private totalOpenClaimsField As Integer
    
    Private totalOpenClaimsFieldSpecified As Boolean
    
    ''' <summary>
    ''' Declared as Integer, so the element must hold a whole number. A value such as 12.5 in the
    ''' XML makes deserialization fail instead of being rounded.
    ''' </summary>
    Private totalClaimsPaidField As Integer
    
    ''' <summary>
    ''' Gate for writing TotalClaimsPaid. It is set on read when the element is present.
    ''' </summary>
    Private totalClaimsPaidFieldSpecified As Boolean
    
    ''' <summary>
    ''' Reference types need no Specified flag. Leaving this field Nothing omits TotalReserve, and
    ''' the same holds for TotalIncurred below.
    ''' </summary>
    Private totalReserveField As InsClueCommTotalReserveType
    
    Private totalIncurredField As InsClueCommTotalIncurredType
    
    '''<remarks/>
    <XmlElementAttribute(Order:=0)>  _
    Public Property TotalClaims() As Integer
        Get
            Return Me.totalClaimsField
        End Get
        Set
            Me.totalClaimsField = value
            Me.RaisePropertyChanged("TotalClaims")
        End Set
    End Property
    
    '''<remarks/>
    <XmlIgnoreAttribute()>  _
    Public Property TotalClaimsSpecified() As Boolean
        Get
            Return Me.totalClaimsFieldSpecified
        End Get
        Set
            ' XmlIgnore keeps this flag out of the XML itself. Its setter raises a separate change
            ' notification from TotalClaims, so setting both produces two events.
            Me.totalClaimsFieldSpecified = value
            Me.RaisePropertyChanged("TotalClaimsSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <XmlElementAttribute(Order:=1)>  _
    Public Property TotalOpenClaims() As Integer
        Get
            Return Me.totalOpenClaimsField
        End Get
        Set
            Me.totalOpenClaimsField = value
            Me.RaisePropertyChanged("TotalOpenClaims")
        End Set
    End Property
    
    '''<remarks/>
    <XmlIgnoreAttribute()>  _
    Public Property TotalOpenClaimsSpecified() As Boolean
        Get
            Return Me.totalOpenClaimsFieldSpecified
        End Get
        Set
            Me.totalOpenClaimsFieldSpecified = value
            Me.RaisePropertyChanged("TotalOpenClaimsSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <XmlElementAttribute(Order:=2)>  _
    Public Property TotalClaimsPaid() As Integer
        Get
            Return Me.totalClaimsPaidField
        End Get
        Set
            Me.totalClaimsPaidField = value
            Me.RaisePropertyChanged("TotalClaimsPaid")
        End Set
    End Property
    
    '''<remarks/>
    <XmlIgnoreAttribute()>  _
    Public Property TotalClaimsPaidSpecified() As Boolean
        Get
            Return Me.totalClaimsPaidFieldSpecified
        End Get
        Set
            Me.totalClaimsPaidFieldSpecified = value
            Me.RaisePropertyChanged("TotalClaimsPaidSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <XmlElementAttribute(Order:=3)>  _
    Public Property TotalReserve() As InsClueCommTotalReserveType
        Get
            ' Returns the shared nested object. Changing its properties raises that object's own
            ' PropertyChanged, not this one's.
            Return Me.totalReserveField
        End Get
        Set
            Me.totalReserveField = value
            Me.RaisePropertyChanged("TotalReserve")
        End Set
    End Property
    
    '''<remarks/>
    <XmlElementAttribute(Order:=4)>  _
    Public Property TotalIncurred() As InsClueCommTotalIncurredType
        Get
            Return Me.totalIncurredField
        End Get
        Set
            Me.totalIncurredField = value
            Me.RaisePropertyChanged("TotalIncurred")
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 SerializableAttribute(),  _
 DebuggerStepThroughAttribute(),  _
 DesignerCategoryAttribute("code"),  _
 XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Partial Public Class InsClueCommTotalReserveType
    Inherits Object
    Implements INotifyPropertyChanged
    
    ''' <summary>
    ''' Whole-number reserve amount. It is written only when ReserveAmountSpecified is True.
    ''' </summary>
    Private reserveAmountField As Integer
    
    Private reserveAmountFieldSpecified As Boolean
    
    ''' <summary>
    ''' An enum field always holds some member, so this value cannot by itself show whether the
    ''' indicator was sent. The paired flag below records that.
    ''' </summary>
    Private includesReserveAlphaIndicatorField As YesNo
    
    ''' <summary>
    ''' True when IncludesReserveAlphaIndicator was present on read, or should be written on output.
    ''' </summary>
    Private includesReserveAlphaIndicatorFieldSpecified As Boolean
    
    '''<remarks/>
    <XmlElementAttribute(Order:=0)>  _
    Public Property ReserveAmount() As Integer
        Get
            Return Me.reserveAmountField
        End Get
        Set
            Me.reserveAmountField = value
            Me.RaisePropertyChanged("ReserveAmount")
        End Set
    End Property
    
    '''<remarks/>
    <XmlIgnoreAttribute()>  _
    Public Property ReserveAmountSpecified() As Boolean
        Get
            Return Me.reserveAmountFieldSpecified
        End Get
        Set
            Me.reserveAmountFieldSpecified = value
            ' Notifies for the flag alone. Listeners tracking ReserveAmount must watch both names.
            Me.RaisePropertyChanged("ReserveAmountSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <XmlElementAttribute(Order:=1)>  _
    Public Property IncludesReserveAlphaIndicator() As YesNo
        Get
            Return Me.includesReserveAlphaIndicatorField
        End Get
        Set
            Me.includesReserveAlphaIndicatorField = value
            Me.RaisePropertyChanged("IncludesReserveAlphaIndicator")
        End Set
    End Property
    
    '''<remarks/>
    <XmlIgnoreAttribute()>  _
    Public Property IncludesReserveAlphaIndicatorSpecified() As Boolean
        Get
            Return Me.includesReserveAlphaIndicatorFieldSpecified
        End Get
        Set
            Me.includesReserveAlphaIndicatorFieldSpecified = value
            Me.RaisePropertyChanged("IncludesReserveAlphaIndicatorSpecified")
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 SerializableAttribute(),  _
 DebuggerStepThroughAttribute(),  _
 DesignerCategoryAttribute("code"),  _
 XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Partial Public Class InsClueCommTotalIncurredType
    Inherits Object
    Implements INotifyPropertyChanged
    
    ''' <summary>
    ''' Whole-number incurred amount, gated by IncurredAmountSpecified exactly like the totals
    ''' above.
    ''' </summary>
    Private incurredAmountField As Integer
    
    Private incurredAmountFieldSpecified As Boolean
    
    ''' <summary>
    ''' The dollar and alpha indicators are independent elements, each with its own Specified flag.
    ''' Either one can be sent without the other.
    ''' </summary>
    Private includesReserveDollarIndicatorField As YesNo
    
    Private includesReserveDollarIndicatorFieldSpecified As Boolean
    
    ''' <summary>
    ''' Written third because of Order 2, after IncurredAmount and IncludesReserveDollarIndicator.
    ''' </summary>
    Private includesReserveAlphaIndicatorField As YesNo
    
    ''' <summary>
    ''' True when IncludesReserveAlphaIndicator was present on read, or should be written on output.
    ''' </summary>
    Private includesReserveAlphaIndicatorFieldSpecified As Boolean
    
    '''<remarks/>
    <XmlElementAttribute(Order:=0)>  _
    Public Property IncurredAmount() As Integer
        Get
            Return Me.incurredAmountField
        End Get
        Set
            Me.incurredAmountField = value
            Me.RaisePropertyChanged("IncurredAmount")
        End Set
    End Property
    
    '''<remarks/>
    <XmlIgnoreAttribute()>  _
    Public Property IncurredAmountSpecified() As Boolean
        Get
            Return Me.incurredAmountFieldSpecified
        End Get
        Set
            Me.incurredAmountFieldSpecified = value
            Me.RaisePropertyChanged("IncurredAmountSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <XmlElementAttribute(Order:=1)>  _
    Public Property IncludesReserveDollarIndicator() As YesNo
        Get
            Return Me.includesReserveDollarIndicatorField
        End Get
        Set
            Me.includesReserveDollarIndicatorField = value
            Me.RaisePropertyChanged("IncludesReserveDollarIndicator")
        End Set
    End Property
    
    '''<remarks/>
    <XmlIgnoreAttribute()>  _
    Public Property IncludesReserveDollarIndicatorSpecified() As Boolean
        Get
            Return Me.includesReserveDollarIndicatorFieldSpecified
        End Get
        Set
            Me.includesReserveDollarIndicatorFieldSpecified = value
            Me.RaisePropertyChanged("IncludesReserveDollarIndicatorSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <XmlElementAttribute(Order:=2)>  _
    Public Property IncludesReserveAlphaIndicator() As YesNo
        Get
            Return Me.includesReserveAlphaIndicatorField
        End Get
        Set
            Me.includesReserveAlphaIndicatorField = value
            Me.RaisePropertyChanged("IncludesReserveAlphaIndicator")
        End Set
    End Property
    
    '''<remarks/>
    <XmlIgnoreAttribute()>  _
    Public Property IncludesReserveAlphaIndicatorSpecified() As Boolean
        Get
            Return Me.includesReserveAlphaIndicatorFieldSpecified
        End Get
        Set
            Me.includesReserveAlphaIndicatorFieldSpecified = value
            ' Raised for the flag only. The indicator value raises its own event separately.
            Me.RaisePropertyChanged("IncludesReserveAlphaIndicatorSpecified")
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 SerializableAttribute(),  _
 DebuggerStepThroughAttribute(),  _
 DesignerCategoryAttribute("code"),  _
 XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Partial Public Class InsClueCommLOBReportingPeriodType
    Inherits Object
    Implements INotifyPropertyChanged
    
    ''' <summary>
    ''' Date is a value type with no Specified flag, so StartDate is always written. If it is never
    ''' set, it is written as Date.MinValue. No DataType is given, so it uses the xs:dateTime
    ''' format, including the time part.
    ''' </summary>
    Private startDateField As Date
    
    ''' <summary>
    ''' Same always-written rule as StartDate. Nothing here checks that EndDate falls on or after
    ''' StartDate.
    ''' </summary>
    Private endDateField As Date
    
    ''' <summary>
    ''' Written as a Carriers wrapper element holding one Carrier element per entry, in contrast to
    ''' the unwrapped ReportingPeriod list above.
    ''' </summary>
    Private carriersField() As InsClueCommCarrierType
    
    '''<remarks/>
    <XmlElementAttribute(Order:=0)>  _
    Public Property StartDate() As Date
        Get
            Return Me.startDateField
        End Get
        Set
            Me.startDateField = value
            Me.RaisePropertyChanged("StartDate")
        End Set
    End Property
    
    '''<remarks/>
    <XmlElementAttribute(Order:=1)>  _
    Public Property EndDate() As Date
        Get
            Return Me.endDateField
        End Get
        Set
            Me.endDateField = value
            Me.RaisePropertyChanged("EndDate")
        End Set
    End Property
    
    '''<remarks/>
    <XmlArrayAttribute(Order:=2),  _
     XmlArrayItemAttribute("Carrier", IsNullable:=false)>  _
    Public Property Carriers() As InsClueCommCarrierType()
        Get
            Return Me.carriersField
        End Get
        Set
            Me.carriersField = value
            ' Raised only when the carrier array is replaced, not when a carrier inside it
            ' changes.
            Me.RaisePropertyChanged("Carriers")
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 SerializableAttribute(),  _
 DebuggerStepThroughAttribute(),  _
 DesignerCategoryAttribute("code"),  _
 XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Partial Public Class InsClueCommCarrierType
    Inherits Object
    Implements INotifyPropertyChanged
    
    ''' <summary>
    ''' Free-form carrier name, stored exactly as read.
    ''' </summary>
    Private carrierNameField As String
    
    ''' <summary>
    ''' Serialized as a Policies wrapper with one Policy element per entry, after CarrierName
    ''' because of Order 1.
    ''' </summary>
    Private policiesField() As InsClueCommPolicyLobType
    
    '''<remarks/>
    <XmlElementAttribute(Order:=0)>  _
    Public Property CarrierName() As String
        Get
            Return Me.carrierNameField
        End Get
        Set
            Me.carrierNameField = value
            Me.RaisePropertyChanged("CarrierName")
        End Set
    End Property
    
    '''<remarks/>
    <XmlArrayAttribute(Order:=1),  _
     XmlArrayItemAttribute("Policy", IsNullable:=false)>  _
    Public Property Policies() As InsClueCommPolicyLobType()
        Get
            Return Me.policiesField
        End Get
        Set
            Me.policiesField = value
            ' As with the other array properties, the event fires on reassignment, including
            ' reassignment of the same array.
            Me.RaisePropertyChanged("Policies")
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The same store-then-notify helper as in the other classes, so PropertyChanged always carries
    ''' the property's name as given in its setter.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
