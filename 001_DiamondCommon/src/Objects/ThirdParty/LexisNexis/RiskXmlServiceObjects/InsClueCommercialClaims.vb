' Defines plain data classes that XmlSerializer maps to and from claim-history XML. Each class is
' bound by XmlType to one shared rule-plan namespace. Data nests downward: an
' InsCLDASearchedIndividual holds a Name, two InsClueCommercialClaimsInfo summaries and an array
' of InsCLDPReportingPeriod, and each reporting period holds an array of InsCLDPPolicy.
' InsClueCommClaimPaymentType, InsCLDASearchedDriver and InsSearchedDriver are not referenced by
' the other types shown here. Every property setter stores its value and then raises
' PropertyChanged with the property's name, and no type validates or computes anything. The
' Integer amounts on the payment type are paired with Specified flags that decide whether the
' serializer writes them at all.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' XmlSerializer requires every serialized member to carry an Order once any member uses one,
    ''' so a new element property in this class needs its own Order value. The Specified properties
    ''' escape that rule only because they are marked XmlIgnore. Elements are written in Order
    ''' sequence 0 to 8, whatever order the properties are declared in.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsClueCommClaimPaymentType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This field is a reference type, so it needs no Specified partner. When left Nothing, no
        ''' CauseofLoss element is written, and when that element is absent on read, the field stays
        ''' Nothing.
        ''' </summary>
        Private causeofLossField As String

        ''' <summary>
        ''' The default is 0, which cannot be told apart from a real zero amount; only
        ''' claimAmountPaidFieldSpecified records whether a value was actually present.
        ''' </summary>
        Private claimAmountPaidField As Integer

        ''' <summary>
        ''' XmlSerializer pairs a Boolean member named after a property plus Specified with that
        ''' property. While it is False, the ClaimAmountPaid element is not written, and on read it
        ''' becomes True only when the element appears. For example, setting ClaimAmountPaid to 1500
        ''' while this flag stays False produces no ClaimAmountPaid element at all.
        ''' </summary>
        Private claimAmountPaidFieldSpecified As Boolean

        ''' <summary>
        ''' The other Integer amounts below follow the same pairing, and each flag is independent.
        ''' To write only LaeAmountPaid and ReserveAmount, set exactly those two flags.
        ''' </summary>
        Private laeAmountPaidField As Integer

        Private laeAmountPaidFieldSpecified As Boolean

        ''' <summary>
        ''' Being Integer, this holds whole numbers only. An incoming element with a fractional
        ''' value such as 2.5 fails to deserialize rather than being rounded.
        ''' </summary>
        Private deductiblePercentageField As Integer

        Private deductiblePercentageFieldSpecified As Boolean

        Private deductibleAmountField As Integer

        Private deductibleAmountFieldSpecified As Boolean

        Private reserveAmountField As Integer

        Private reserveAmountFieldSpecified As Boolean

        ''' <summary>
        ''' ReserveAmountCode is its own string element and is not tied to
        ''' reserveAmountFieldSpecified, so it can be written while ReserveAmount is omitted, and
        ''' the reverse.
        ''' </summary>
        Private reserveAmountCodeField As String

        ''' <summary>
        ''' Only reassigning this reference raises a TotalIncurred notification. Edits inside the
        ''' object it points to do not notify listeners of this instance.
        ''' </summary>
        Private totalIncurredField As InsClueCommTotalIncurredType

        Private dispositionField As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property CauseofLoss() As String
            Get
                Return Me.causeofLossField
            End Get
            Set
                Me.causeofLossField = value
                ' The field is assigned before the event fires, so a handler that reads
                ' CauseofLoss back sees the new value. There is no equality check, so assigning
                ' the same value still raises the event.
                Me.RaisePropertyChanged("CauseofLoss")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property ClaimAmountPaid() As Integer
            Get
                Return Me.claimAmountPaidField
            End Get
            Set
                ' Assigning an amount does not touch ClaimAmountPaidSpecified. Code that fills
                ' this object for serialization must set both, or the amount is silently left out
                ' of the XML.
                Me.claimAmountPaidField = value
                Me.RaisePropertyChanged("ClaimAmountPaid")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ClaimAmountPaidSpecified() As Boolean
            Get
                Return Me.claimAmountPaidFieldSpecified
            End Get
            Set
                Me.claimAmountPaidFieldSpecified = value
                ' The flag raises its own notification, so setting an amount and its flag produces
                ' two PropertyChanged events, one per property name.
                Me.RaisePropertyChanged("ClaimAmountPaidSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property LaeAmountPaid() As Integer
            Get
                Return Me.laeAmountPaidField
            End Get
            Set
                Me.laeAmountPaidField = value
                Me.RaisePropertyChanged("LaeAmountPaid")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property LaeAmountPaidSpecified() As Boolean
            Get
                Return Me.laeAmountPaidFieldSpecified
            End Get
            Set
                Me.laeAmountPaidFieldSpecified = value
                Me.RaisePropertyChanged("LaeAmountPaidSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property DeductiblePercentage() As Integer
            Get
                Return Me.deductiblePercentageField
            End Get
            Set
                Me.deductiblePercentageField = value
                Me.RaisePropertyChanged("DeductiblePercentage")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property DeductiblePercentageSpecified() As Boolean
            Get
                Return Me.deductiblePercentageFieldSpecified
            End Get
            Set
                Me.deductiblePercentageFieldSpecified = value
                Me.RaisePropertyChanged("DeductiblePercentageSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property DeductibleAmount() As Integer
            Get
                Return Me.deductibleAmountField
            End Get
            Set
                Me.deductibleAmountField = value
                Me.RaisePropertyChanged("DeductibleAmount")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property DeductibleAmountSpecified() As Boolean
            Get
                Return Me.deductibleAmountFieldSpecified
            End Get
            Set
                Me.deductibleAmountFieldSpecified = value
                Me.RaisePropertyChanged("DeductibleAmountSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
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
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ReserveAmountSpecified() As Boolean
            Get
                Return Me.reserveAmountFieldSpecified
            End Get
            Set
                Me.reserveAmountFieldSpecified = value
                Me.RaisePropertyChanged("ReserveAmountSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
        Public Property ReserveAmountCode() As String
            Get
                Return Me.reserveAmountCodeField
            End Get
            Set
                Me.reserveAmountCodeField = value
                Me.RaisePropertyChanged("ReserveAmountCode")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>
        Public Property TotalIncurred() As InsClueCommTotalIncurredType
            Get
                Return Me.totalIncurredField
            End Get
            Set
                ' Nothing is allowed here, and the serializer then writes no TotalIncurred
                ' element.
                Me.totalIncurredField = value
                Me.RaisePropertyChanged("TotalIncurred")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>
        Public Property Disposition() As String
            Get
                Return Me.dispositionField
            End Get
            Set
                Me.dispositionField = value
                Me.RaisePropertyChanged("Disposition")
            End Set
        End Property

        ''' <summary>
        ''' Declaring the event makes VB create a hidden delegate field named PropertyChangedEvent,
        ''' which RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' This is Protected so that a subclass can raise notifications for its own properties
        ''' through the same path.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first means a handler detached on another thread
            ' between the check and the call cannot turn the invocation into a null reference.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The event arguments carry only the property name, not the old or new value, so
                ' handlers must read the property back.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If

        End Sub

    End Class


    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsCLDPPolicy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' PolicyNumber has no XmlElement attribute, so it is written under the property name with
        ''' the default string mapping.
        ''' </summary>
        Private policyNumberField As String

        ''' <summary>
        ''' The schema type is integer, but the value is kept as a String, so numbers of any size
        ''' pass through unchanged. Nothing here checks that the text is numeric.
        ''' </summary>
        Private totalClaimsField As String

        ''' <summary>
        ''' Unlike TotalClaims, TotalsClaimsPaid has no integer data type, so any text, including
        ''' text with a decimal point, maps straight to this String.
        ''' </summary>
        Private totalsClaimsPaidField As String

        '''<remarks/>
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
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property TotalClaims() As String
            Get
                Return Me.totalClaimsField
            End Get
            Set
                Me.totalClaimsField = value
                Me.RaisePropertyChanged("TotalClaims")
            End Set
        End Property

        '''<remarks/>
        Public Property TotalsClaimsPaid() As String
            Get
                Return Me.totalsClaimsPaidField
            End Get
            Set
                Me.totalsClaimsPaidField = value
                Me.RaisePropertyChanged("TotalsClaimsPaid")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is Me, so one handler attached to several InsCLDPPolicy entries in a
                ' Policies array can tell which entry changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If

        End Sub

    End Class


    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsCLDPReportingPeriod
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' StartDate and EndDate are value types with no Specified partner, so both are always
        ''' written, and an unset one goes out as Date.MinValue. Nothing checks that StartDate comes
        ''' before EndDate.
        ''' </summary>
        Private startDateField As [Date]

        Private endDateField As [Date]

        Private totalClaimsField As String

        Private totalsClaimsPaidField As String

        ''' <summary>
        ''' The serializer wraps this array in a Policies element with one Policy child per entry. A
        ''' Nothing array writes no wrapper, while a zero-length array writes an empty one. Because
        ''' IsNullable is False, a Nothing entry inside the array is skipped instead of being
        ''' written as a nil Policy element.
        ''' </summary>
        Private policiesField As InsCLDPPolicy()

        '''<remarks/>
        Public Property StartDate() As [Date]
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
                Me.RaisePropertyChanged("StartDate")
            End Set
        End Property

        '''<remarks/>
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
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property TotalClaims() As String
            Get
                Return Me.totalClaimsField
            End Get
            Set
                Me.totalClaimsField = value
                Me.RaisePropertyChanged("TotalClaims")
            End Set
        End Property

        '''<remarks/>
        Public Property TotalsClaimsPaid() As String
            Get
                Return Me.totalsClaimsPaidField
            End Get
            Set
                Me.totalsClaimsPaidField = value
                Me.RaisePropertyChanged("TotalsClaimsPaid")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Policy", IsNullable:=False)>
        Public Property Policies() As InsCLDPPolicy()
            Get
                Return Me.policiesField
            End Get
            Set
                ' Replacing the array raises Policies, but assigning an element inside the
                ' existing array does not, so listeners learn only of whole-array swaps.
                Me.policiesField = value
                Me.RaisePropertyChanged("Policies")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously inside the setter, so a slow handler delays whichever
                ' code assigned the property.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If

        End Sub

    End Class


    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsClueCommercialClaimsInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' InsCLDASearchedIndividual uses this summary shape twice, as RiskClaims and as
        ''' InsuredClaims. The two counts carry the integer data type, while TotalsClaimsPaid is
        ''' plain text.
        ''' </summary>
        Private totalClaimsField As String

        Private totalsOpenClaimsField As String

        Private totalsClaimsPaidField As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property TotalClaims() As String
            Get
                Return Me.totalClaimsField
            End Get
            Set
                Me.totalClaimsField = value
                Me.RaisePropertyChanged("TotalClaims")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property TotalsOpenClaims() As String
            Get
                Return Me.totalsOpenClaimsField
            End Get
            Set
                Me.totalsOpenClaimsField = value
                Me.RaisePropertyChanged("TotalsOpenClaims")
            End Set
        End Property

        '''<remarks/>
        Public Property TotalsClaimsPaid() As String
            Get
                Return Me.totalsClaimsPaidField
            End Get
            Set
                Me.totalsClaimsPaidField = value
                Me.RaisePropertyChanged("TotalsClaimsPaid")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' An exception thrown by a handler propagates out of the setter after the field
                ' has already been assigned. The stored value is therefore kept even though the
                ' caller sees a failure.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If

        End Sub

    End Class


    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsCLDASearchedIndividual
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Only the reference is stored, and a notification fires only when it is replaced, not
        ''' when the object it refers to changes.
        ''' </summary>
        Private nameField As Name

        ''' <summary>
        ''' RiskClaims and InsuredClaims share a type but are separate references. If both point at
        ''' the same instance, one edit shows in both, and the serializer writes the same values
        ''' under each element.
        ''' </summary>
        Private riskClaimsField As InsClueCommercialClaimsInfo

        Private insuredClaimsField As InsClueCommercialClaimsInfo

        ''' <summary>
        ''' Each ReportingPeriod entry carries its own Policies array, so the XML nests
        ''' ReportingPeriods, ReportingPeriod, Policies and Policy, four levels below this class's
        ''' element.
        ''' </summary>
        Private reportingPeriodsField As InsCLDPReportingPeriod()

        '''<remarks/>
        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        '''<remarks/>
        Public Property RiskClaims() As InsClueCommercialClaimsInfo
            Get
                Return Me.riskClaimsField
            End Get
            Set
                Me.riskClaimsField = value
                Me.RaisePropertyChanged("RiskClaims")
            End Set
        End Property

        '''<remarks/>
        Public Property InsuredClaims() As InsClueCommercialClaimsInfo
            Get
                Return Me.insuredClaimsField
            End Get
            Set
                Me.insuredClaimsField = value
                Me.RaisePropertyChanged("InsuredClaims")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("ReportingPeriod", IsNullable:=False)>
        Public Property ReportingPeriods() As InsCLDPReportingPeriod()
            Get
                Return Me.reportingPeriodsField
            End Get
            Set
                ' As with Policies, assigning elements inside the array raises nothing; only
                ' reassigning ReportingPeriods does.
                Me.reportingPeriodsField = value
                Me.RaisePropertyChanged("ReportingPeriods")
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsCLDASearchedDriver
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This class carries the same three totals as InsClueCommercialClaimsInfo, but placed
        ''' directly beside Name instead of in a nested object. It keeps the same split: two
        ''' integer-typed counts and a plain-text TotalsClaimsPaid.
        ''' </summary>
        Private nameField As Name

        Private totalClaimsField As String

        Private totalsOpenClaimsField As String

        Private totalsClaimsPaidField As String

        '''<remarks/>
        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property TotalClaims() As String
            Get
                Return Me.totalClaimsField
            End Get
            Set
                Me.totalClaimsField = value
                Me.RaisePropertyChanged("TotalClaims")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property TotalsOpenClaims() As String
            Get
                Return Me.totalsOpenClaimsField
            End Get
            Set
                Me.totalsOpenClaimsField = value
                Me.RaisePropertyChanged("TotalsOpenClaims")
            End Set
        End Property

        '''<remarks/>
        Public Property TotalsClaimsPaid() As String
            Get
                Return Me.totalsClaimsPaidField
            End Get
            Set
                Me.totalsClaimsPaidField = value
                Me.RaisePropertyChanged("TotalsClaimsPaid")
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsSearchedDriver
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' InsSearchedDriver adds ReserveAmount and IncurredAmount to that shape. Here
        ''' TotalsClaimsPaid also carries the integer data type, unlike the other classes that have
        ''' this property.
        ''' </summary>
        Private nameField As Name

        Private totalClaimsField As String

        Private totalsOpenClaimsField As String

        Private totalsClaimsPaidField As String

        ''' <summary>
        ''' ReserveAmount is the only amount in this class without the integer data type, so it
        ''' accepts any text, while IncurredAmount beside it is declared as an integer.
        ''' </summary>
        Private reserveAmountField As String

        Private incurredAmountField As String

        '''<remarks/>
        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property TotalClaims() As String
            Get
                Return Me.totalClaimsField
            End Get
            Set
                Me.totalClaimsField = value
                Me.RaisePropertyChanged("TotalClaims")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property TotalsOpenClaims() As String
            Get
                Return Me.totalsOpenClaimsField
            End Get
            Set
                Me.totalsOpenClaimsField = value
                Me.RaisePropertyChanged("TotalsOpenClaims")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property TotalsClaimsPaid() As String
            Get
                Return Me.totalsClaimsPaidField
            End Get
            Set
                Me.totalsClaimsPaidField = value
                Me.RaisePropertyChanged("TotalsClaimsPaid")
            End Set
        End Property

        '''<remarks/>
        Public Property ReserveAmount() As String
            Get
                Return Me.reserveAmountField
            End Get
            Set
                Me.reserveAmountField = value
                Me.RaisePropertyChanged("ReserveAmount")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property IncurredAmount() As String
            Get
                Return Me.incurredAmountField
            End Get
            Set
                Me.incurredAmountField = value
                Me.RaisePropertyChanged("IncurredAmount")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Each setter passes a name literal that must match its property exactly. A mismatched
        ''' literal still raises the event, but under a name that bindings for the real property do
        ''' not react to.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If

        End Sub

    End Class


End Namespace
