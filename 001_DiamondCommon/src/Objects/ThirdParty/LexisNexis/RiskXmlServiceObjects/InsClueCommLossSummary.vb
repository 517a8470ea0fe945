' Maps a loss-summary section of an XML response onto a tree of classes that XmlSerializer can
' read and write, and each class raises PropertyChanged whenever one of its property setters runs.
' InsClueCommLossSummary is the root. Its AccountSummary holds search-summary rows per line of
' business and one or more reporting periods. Each period holds an all-lines total and per-line
' rows, and each per-line row holds its policies. Element order, element names and wrapper
' elements come from the attributes, so renaming a property or changing an Order value changes the
' XML the serializer expects. Setters only store the value and raise the event, with no
' validation, comparison or copying.
Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InsClueCommLossSummary
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Stays Nothing unless it is set or an AccountSummary element was read, and when it is
        ''' Nothing the serializer leaves the element out on writing.
        ''' </summary>
        Private accountSummaryField As InsClueCommAccountSummaryType
        
        ''' <summary>
        ''' Array fields hold whatever array reference is assigned, so changing an element inside
        ''' the array raises no PropertyChanged; only assigning a new array does.
        ''' </summary>
        Private lineofBusinessSummaryField() As InsClueCommAdditionalOpenClaimsLOBType
        
        Private claimDetailsField() As InsClueCommClaimType
        
        ''' <summary>
        ''' DriverClaimSummary and ClaimsDiscoveryAutoClaimSummary both name their items
        ''' SearchedDriver, but they hold different types; they stay apart in the XML only because
        ''' each list sits inside its own wrapper element named after its property.
        ''' </summary>
        Private driverClaimSummaryField() As InsSearchedDriver
        
        Private claimsDiscoveryAutoClaimSummaryField() As InsCLDASearchedDriver
        
        Private claimsDiscoveryPropertyClaimSummaryField() As InsCLDASearchedIndividual
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property AccountSummary() As InsClueCommAccountSummaryType
            Get
                Return Me.accountSummaryField
            End Get
            Set
                Me.accountSummaryField = value
                ' The string passed must match the property name exactly, because binding
                ' listeners compare by name; the event fires even when the new value equals the
                ' old one.
                Me.RaisePropertyChanged("AccountSummary")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute("LineofBusiness", IsNullable:=false)>  _
        Public Property LineofBusinessSummary() As InsClueCommAdditionalOpenClaimsLOBType()
            Get
                ' XmlArray at Order 1 places a LineofBusinessSummary wrapper holding
                ' LineofBusiness items right after AccountSummary; a Nothing array omits the
                ' wrapper entirely, while an empty array writes an empty wrapper that reads back
                ' as a zero-length array.
                Return Me.lineofBusinessSummaryField
            End Get
            Set
                Me.lineofBusinessSummaryField = value
                Me.RaisePropertyChanged("LineofBusinessSummary")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Claim", IsNullable:=false)>  _
        Public Property ClaimDetails() As InsClueCommClaimType()
            Get
                ' IsNullable false on the item attribute means a Nothing entry is skipped rather
                ' than written as a nil Claim element; for example, a three-item array with a
                ' Nothing in the middle writes two Claim elements and reads back with length 2.
                Return Me.claimDetailsField
            End Get
            Set
                Me.claimDetailsField = value
                Me.RaisePropertyChanged("ClaimDetails")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
         System.Xml.Serialization.XmlArrayItemAttribute("SearchedDriver", IsNullable:=false)>  _
        Public Property DriverClaimSummary() As InsSearchedDriver()
            Get
                Return Me.driverClaimSummaryField
            End Get
            Set
                Me.driverClaimSummaryField = value
                Me.RaisePropertyChanged("DriverClaimSummary")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
         System.Xml.Serialization.XmlArrayItemAttribute("SearchedDriver", IsNullable:=false)>  _
        Public Property ClaimsDiscoveryAutoClaimSummary() As InsCLDASearchedDriver()
            Get
                Return Me.claimsDiscoveryAutoClaimSummaryField
            End Get
            Set
                Me.claimsDiscoveryAutoClaimSummaryField = value
                Me.RaisePropertyChanged("ClaimsDiscoveryAutoClaimSummary")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute("SearchedIndividual", IsNullable:=false)>  _
        Public Property ClaimsDiscoveryPropertyClaimSummary() As InsCLDASearchedIndividual()
            Get
                ' Order 5 makes this the last child element. Once any member of a class carries an
                ' Order, all of its serialized members must carry one, so a new property here also
                ' needs an Order, such as 6.
                Return Me.claimsDiscoveryPropertyClaimSummaryField
            End Get
            Set
                Me.claimsDiscoveryPropertyClaimSummaryField = value
                Me.RaisePropertyChanged("ClaimsDiscoveryPropertyClaimSummary")
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event makes VB create a hidden delegate field named PropertyChangedEvent,
        ''' which RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter in this class calls this after its field is stored, so handlers see the new
        ''' value when they read the property back.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local first, so a handler removed on another thread
            ' between the check and the call cannot leave a null delegate to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the call is skipped, so setters
            ' behave the same with or without listeners.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the caller's thread, in subscription order, before
                ' the setter returns.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InsClueCommAccountSummaryType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' XmlArray wraps these in a LineofBusinessSearchSummary element whose items are named
        ''' LineOfBusiness with a capital O. XML names are case-sensitive, so this differs from the
        ''' LineofBusiness item names used by the other arrays in this file.
        ''' </summary>
        Private lineofBusinessSearchSummaryField() As SearchedLineOfBusinessesType
        
        ''' <summary>
        ''' This array uses XmlElement rather than XmlArray, so each period is written as a repeated
        ''' ReportingPeriod element directly inside the account summary, with no wrapper; two
        ''' periods give two sibling ReportingPeriod elements.
        ''' </summary>
        Private reportingPeriodField() As InsClueCommAccountSummaryReportingPeriodType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("LineOfBusiness", IsNullable:=false)>  _
        Public Property LineofBusinessSearchSummary() As SearchedLineOfBusinessesType()
            Get
                Return Me.lineofBusinessSearchSummaryField
            End Get
            Set
                Me.lineofBusinessSearchSummaryField = value
                Me.RaisePropertyChanged("LineofBusinessSearchSummary")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ReportingPeriod", Order:=1)>  _
        Public Property ReportingPeriod() As InsClueCommAccountSummaryReportingPeriodType()
            Get
                Return Me.reportingPeriodField
            End Get
            Set
                Me.reportingPeriodField = value
                Me.RaisePropertyChanged("ReportingPeriod")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class declares its own event, so each keeps its own copy of this helper, and a
        ''' handler must subscribe to each object it wants to hear from.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InsClueCommAccountSummaryReportingPeriodType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Date is a value type with no Specified companion, so StartDate is always written; if it
        ''' is never set, it holds the default Date value rather than Nothing.
        ''' </summary>
        Private startDateField As [Date]
        
        ''' <summary>
        ''' EndDate follows the same rule, and nothing here checks that it falls on or after
        ''' StartDate.
        ''' </summary>
        Private endDateField As [Date]
        
        ''' <summary>
        ''' The totals across all lines for this period; when Nothing, the element at Order 2 is
        ''' left out and the per-line rows follow StartDate and EndDate directly.
        ''' </summary>
        Private totalAllLinesByReportingPeriodField As TotalAllLinesByReportingPeriod
        
        ''' <summary>
        ''' XmlArray names the wrapper after the property and the items are also named
        ''' LineofBusiness, so the XML nests two LineofBusiness levels: an outer wrapper holding one
        ''' inner element per row.
        ''' </summary>
        Private lineofBusinessField() As AccountSummaryLineOfBusinessType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property StartDate() As [Date]
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
                ' Only StartDate is named here, so a listener that depends on the whole date range
                ' must also watch EndDate.
                Me.RaisePropertyChanged("StartDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property EndDate() As [Date]
            Get
                Return Me.endDateField
            End Get
            Set
                Me.endDateField = value
                Me.RaisePropertyChanged("EndDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property TotalAllLinesByReportingPeriod() As TotalAllLinesByReportingPeriod
            Get
                Return Me.totalAllLinesByReportingPeriodField
            End Get
            Set
                Me.totalAllLinesByReportingPeriodField = value
                Me.RaisePropertyChanged("TotalAllLinesByReportingPeriod")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
         System.Xml.Serialization.XmlArrayItemAttribute("LineofBusiness", IsNullable:=false)>  _
        Public Property LineofBusiness() As AccountSummaryLineOfBusinessType()
            Get
                Return Me.lineofBusinessField
            End Get
            Set
                Me.lineofBusinessField = value
                Me.RaisePropertyChanged("LineofBusiness")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class AccountSummaryLineOfBusinessType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The code is kept as raw text; it is not checked or converted here.
        ''' </summary>
        Private lineofBusinessCodeField As String
        
        ''' <summary>
        ''' An Integer cannot be Nothing, so whether the element was present is tracked by
        ''' totalClaimsFieldSpecified rather than by the value.
        ''' </summary>
        Private totalClaimsField As Integer
        
        ''' <summary>
        ''' XmlSerializer pairs this with TotalClaims through the Specified suffix. On writing, it
        ''' emits TotalClaims only when this is True, and on reading it sets this True when the
        ''' element appears.
        ''' </summary>
        Private totalClaimsFieldSpecified As Boolean
        
        Private totalIncurredField As InsClueCommTotalIncurredType
        
        Private policiesField() As InsClueCommPolicyType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TotalClaims() As Integer
            Get
                Return Me.totalClaimsField
            End Get
            Set
                ' Setting TotalClaims does not set TotalClaimsSpecified; for example, TotalClaims
                ' = 4 with the flag still False writes no TotalClaims element, and reading that
                ' XML back gives 0.
                Me.totalClaimsField = value
                Me.RaisePropertyChanged("TotalClaims")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TotalClaimsSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag out of the XML, while the serializer still reads it to
                ' decide whether TotalClaims is written.
                Return Me.totalClaimsFieldSpecified
            End Get
            Set
                Me.totalClaimsFieldSpecified = value
                ' Raising a change for the flag lets bound views react when a count appears or
                ' disappears, even if the number itself is unchanged.
                Me.RaisePropertyChanged("TotalClaimsSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property TotalIncurred() As InsClueCommTotalIncurredType
            Get
                Return Me.totalIncurredField
            End Get
            Set
                Me.totalIncurredField = value
                Me.RaisePropertyChanged("TotalIncurred")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Policy", IsNullable:=false)>  _
        Public Property Policies() As InsClueCommPolicyType()
            Get
                ' Policy items are written inside a Policies wrapper after TotalIncurred, and any
                ' Nothing entry in the array is dropped.
                Return Me.policiesField
            End Get
            Set
                Me.policiesField = value
                Me.RaisePropertyChanged("Policies")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class SearchedLineOfBusinessesType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The element name here is LineOfBusinessCode with a capital O, unlike LineofBusinessCode
        ''' in AccountSummaryLineOfBusinessType; the two are different XML names and must stay as
        ''' written to match incoming data.
        ''' </summary>
        Private lineOfBusinessCodeField As String
        
        ''' <summary>
        ''' ClaimsFound has a Specified companion, so assigning ClaimsFound alone leaves it out of
        ''' the output until ClaimsFoundSpecified is also set True.
        ''' </summary>
        Private claimsFoundField As YesNo
        
        Private claimsFoundFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property LineOfBusinessCode() As String
            Get
                Return Me.lineOfBusinessCodeField
            End Get
            Set
                Me.lineOfBusinessCodeField = value
                Me.RaisePropertyChanged("LineOfBusinessCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ClaimsFound() As YesNo
            Get
                Return Me.claimsFoundField
            End Get
            Set
                Me.claimsFoundField = value
                Me.RaisePropertyChanged("ClaimsFound")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ClaimsFoundSpecified() As Boolean
            Get
                Return Me.claimsFoundFieldSpecified
            End Get
            Set
                ' Reading XML without a ClaimsFound element leaves this False and ClaimsFound at
                ' its default, so check the flag before trusting the value.
                Me.claimsFoundFieldSpecified = value
                Me.RaisePropertyChanged("ClaimsFoundSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class TotalAllLinesByReportingPeriod
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This uses the same count-plus-flag pairing as the per-line rows, but the count covers
        ''' all lines of business for the period; nothing in this class sums the per-line
        ''' TotalClaims values or checks them against it.
        ''' </summary>
        Private totalClaimsField As Integer
        
        Private totalClaimsFieldSpecified As Boolean
        
        ''' <summary>
        ''' InsClueCommTotalIncurredType is used here, in the per-line rows and in the policies, so
        ''' the same incurred structure appears at each level of the tree.
        ''' </summary>
        Private totalIncurredField As InsClueCommTotalIncurredType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TotalClaimsSpecified() As Boolean
            Get
                Return Me.totalClaimsFieldSpecified
            End Get
            Set
                Me.totalClaimsFieldSpecified = value
                Me.RaisePropertyChanged("TotalClaimsSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TotalIncurred() As InsClueCommTotalIncurredType
            Get
                Return Me.totalIncurredField
            End Get
            Set
                Me.totalIncurredField = value
                Me.RaisePropertyChanged("TotalIncurred")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Callers in this class pass TotalClaims, TotalClaimsSpecified or TotalIncurred, each
        ''' matching a property name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InsClueCommPolicyType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' When PolicyNumber is Nothing, the element is omitted on writing and stays Nothing on
        ''' reading.
        ''' </summary>
        Private policyNumberField As String
        
        ''' <summary>
        ''' This is a policy-level count with the same Specified rule: XML without the element reads
        ''' back as TotalClaims 0 with TotalClaimsSpecified False, which should be read as absent
        ''' rather than zero.
        ''' </summary>
        Private totalClaimsField As Integer
        
        Private totalClaimsFieldSpecified As Boolean
        
        Private totalIncurredField As InsClueCommTotalIncurredType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property PolicyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set
                Me.policyNumberField = value
                Me.RaisePropertyChanged("PolicyNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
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
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TotalClaimsSpecified() As Boolean
            Get
                Return Me.totalClaimsFieldSpecified
            End Get
            Set
                ' Clearing the flag removes TotalClaims from the next serialization without
                ' changing the stored number.
                Me.totalClaimsFieldSpecified = value
                Me.RaisePropertyChanged("TotalClaimsSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property TotalIncurred() As InsClueCommTotalIncurredType
            Get
                Return Me.totalIncurredField
            End Get
            Set
                Me.totalIncurredField = value
                Me.RaisePropertyChanged("TotalIncurred")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Me is passed as the sender, so a single handler attached to many policies can
                ' tell which one changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
