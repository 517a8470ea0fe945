' Defines classes that XmlSerializer maps to and from XML in one fixed namespace: insurance
' carrier sections and a carrier discovery search dataset. Each class keeps its data in private
' fields behind properties. Each setter stores the value and then raises PropertyChanged with the
' property's name, so listeners see every assignment. The classes nest: a risk address section
' holds a processing summary of two status-count pairs, and a search dataset holds VIN and subject
' search blocks whose subject is an IdentificationType. Element order in the XML comes from each
' Order value, and XmlSerializer requires Order on every element member of a class once any one of
' them has it.
Imports System.Xml.Serialization


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' Carries name-value attributes for one unit. Attribute items are written as repeated
    ''' Attribute elements directly under this element with no wrapper, and UnitNumber is written as
    ''' an XML attribute rather than a child element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class InsCurrentCarrierICIScoreAttributesSection
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The array is held by reference, so replacing the whole array raises PropertyChanged, but
        ''' changing one of its items does not.
        ''' </summary>
        Private attributeField As NameValuePair()

        Private unitNumberField As String

        <System.Xml.Serialization.XmlElementAttribute("Attribute", Order:=0)> _
        Public Property Attribute() As NameValuePair()
            Get
                Return Me.attributeField
            End Get
            Set(value As NameValuePair())
                Me.attributeField = value
                ' Raised on every assignment, including Nothing; a Nothing array writes no
                ' Attribute elements at all.
                Me.RaisePropertyChanged("Attribute")
            End Set
        End Property

        ''' <summary>
        ''' The schema type is nonNegativeInteger but the value is kept as a String, so callers that
        ''' need a number must parse it, and this class accepts empty or non-digit text without
        ''' complaint.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="nonNegativeInteger")> _
        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set(value As String)
                Me.unitNumberField = value
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Copies the hidden event backing field PropertyChangedEvent into a local before testing
        ''' it, so a handler detached between the test and the call cannot leave a null delegate to
        ''' invoke; with no subscribers nothing happens. Setters call this after storing, so
        ''' handlers read the new value, and no equality check is made, so assigning the same value
        ''' again still raises the event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Groups a processing summary, disclaimer messages and policy records, written in Order 0, 1
    ''' and 2. A property left as Nothing is omitted from the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsCurrentCarrierRiskAddressSection
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private processingSummaryField As CCProcessingSummary

        Private disclaimerInformationField() As InsuranceReportMessage

        Private policyInformationField() As CCPolicyInfoType

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property ProcessingSummary() As CCProcessingSummary
            Get
                Return Me.processingSummaryField
            End Get
            Set(value As CCProcessingSummary)
                Me.processingSummaryField = value
                Me.RaisePropertyChanged("ProcessingSummary")
            End Set
        End Property

        ''' <summary>
        ''' XmlArray writes one DisclaimerInformation wrapper holding a Message child per entry, and
        ''' IsNullable False means a Nothing entry is skipped rather than written as a nil element.
        ''' An empty array gives an empty wrapper, while Nothing omits the wrapper entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1), _
         System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=False)> _
        Public Property DisclaimerInformation() As InsuranceReportMessage()
            Get
                Return Me.disclaimerInformationField
            End Get
            Set(value As InsuranceReportMessage())
                Me.disclaimerInformationField = value
                Me.RaisePropertyChanged("DisclaimerInformation")
            End Set
        End Property

        ''' <summary>
        ''' Unlike DisclaimerInformation there is no wrapper here: each policy becomes its own
        ''' PolicyInformation element placed directly in this section after the disclaimer block.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("PolicyInformation", Order:=2)> _
        Public Property PolicyInformation() As CCPolicyInfoType()
            Get
                Return Me.policyInformationField
            End Get
            Set(value As CCPolicyInfoType())
                Me.policyInformationField = value
                Me.RaisePropertyChanged("PolicyInformation")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Pairs the status and count for returned policies with the status and count for the current
    ''' policy, written in that order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CCProcessingSummary
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private policiesReturnedField As CCProcessingSummaryStatusCount

        Private currentPolicyField As CCProcessingSummaryStatusCount

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property PoliciesReturned() As CCProcessingSummaryStatusCount
            Get
                Return Me.policiesReturnedField
            End Get
            Set(value As CCProcessingSummaryStatusCount)
                Me.policiesReturnedField = value
                Me.RaisePropertyChanged("PoliciesReturned")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property CurrentPolicy() As CCProcessingSummaryStatusCount
            Get
                Return Me.currentPolicyField
            End Get
            Set(value As CCProcessingSummaryStatusCount)
                Me.currentPolicyField = value
                Me.RaisePropertyChanged("CurrentPolicy")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Holds a status and a count. XmlSerializer writes Status only when StatusSpecified is True.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CCProcessingSummaryStatusCount
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private statusField As CCProcessingSummaryStatus

        ''' <summary>
        ''' Starts False, so a new instance writes no Status element until a caller sets
        ''' StatusSpecified.
        ''' </summary>
        Private statusFieldSpecified As Boolean

        Private countField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Status() As CCProcessingSummaryStatus
            Get
                Return Me.statusField
            End Get
            Set(value As CCProcessingSummaryStatus)
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer finds this flag through the Name plus Specified naming pattern. While it
        ''' is False the Status element is left out on write, and on read the serializer sets it
        ''' True when Status is present. For example, setting only Status and serializing yields
        ''' just Count; setting StatusSpecified to True as well yields Status followed by Count.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property StatusSpecified() As Boolean
            Get
                Return Me.statusFieldSpecified
            End Get
            Set(value As Boolean)
                Me.statusFieldSpecified = value
                Me.RaisePropertyChanged("StatusSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Written as the second child after Status. As with UnitNumber it is typed
        ''' nonNegativeInteger but held as text, so a count of 3 is stored as the string 3.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=1)> _
        Public Property Count() As String
            Get
                Return Me.countField
            End Get
            Set(value As String)
                Me.countField = value
                Me.RaisePropertyChanged("Count")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Describes one discovery search. It holds optional VIN and subject search blocks, a DOL
    ''' value, four text options and three result lists, written in Order 0 through 9. Each list
    ''' sits inside its own wrapper element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class InsCarrierDiscoveryReportSearchDataset
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private vinSearchField As InsCarrierDiscoveryReportSearchDatasetVinSearch

        Private subjectSearchField As InsCarrierDiscoveryReportSearchDatasetSubjectSearch

        Private dOLField As PrecisionDateTime

        ''' <summary>
        ''' Enhanced, DolFilter, PartialHitPct and PercentHitFee are plain text elements; this class
        ''' imposes no format or range on any of them.
        ''' </summary>
        Private enhancedField As String

        Private dolFilterField As String

        Private partialHitPctField As String

        Private percentHitFeeField As String

        Private subjectsField() As ClaimsDiscoveryResultSubject

        Private vehiclesField() As ResultVehicle

        Private insuranceAddressesField() As QualifiedResultAddress

        ''' <summary>
        ''' VinSearch and SubjectSearch are separate children, and either one left as Nothing is
        ''' omitted, so a caller can send either, both or neither.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property VinSearch() As InsCarrierDiscoveryReportSearchDatasetVinSearch
            Get
                Return Me.vinSearchField
            End Get
            Set(value As InsCarrierDiscoveryReportSearchDatasetVinSearch)
                Me.vinSearchField = value
                Me.RaisePropertyChanged("VinSearch")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property SubjectSearch() As InsCarrierDiscoveryReportSearchDatasetSubjectSearch
            Get
                Return Me.subjectSearchField
            End Get
            Set(value As InsCarrierDiscoveryReportSearchDatasetSubjectSearch)
                Me.subjectSearchField = value
                Me.RaisePropertyChanged("SubjectSearch")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property DOL() As PrecisionDateTime
            Get
                Return Me.dOLField
            End Get
            Set(value As PrecisionDateTime)
                Me.dOLField = value
                Me.RaisePropertyChanged("DOL")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property Enhanced() As String
            Get
                Return Me.enhancedField
            End Get
            Set(value As String)
                Me.enhancedField = value
                Me.RaisePropertyChanged("Enhanced")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property DolFilter() As String
            Get
                Return Me.dolFilterField
            End Get
            Set(value As String)
                Me.dolFilterField = value
                Me.RaisePropertyChanged("DolFilter")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property PartialHitPct() As String
            Get
                Return Me.partialHitPctField
            End Get
            Set(value As String)
                Me.partialHitPctField = value
                Me.RaisePropertyChanged("PartialHitPct")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
        Public Property PercentHitFee() As String
            Get
                Return Me.percentHitFeeField
            End Get
            Set(value As String)
                Me.percentHitFeeField = value
                Me.RaisePropertyChanged("PercentHitFee")
            End Set
        End Property

        ''' <summary>
        ''' Written as a Subjects wrapper with one Subject child per entry. Vehicles and
        ''' InsuranceAddresses follow the same shape with ResultVehicle and InsuranceAddress items,
        ''' and IsNullable False skips any Nothing entry in all three lists.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=7), _
         System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=False)> _
        Public Property Subjects() As ClaimsDiscoveryResultSubject()
            Get
                Return Me.subjectsField
            End Get
            Set(value As ClaimsDiscoveryResultSubject())
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Order:=8), _
         System.Xml.Serialization.XmlArrayItemAttribute("ResultVehicle", IsNullable:=False)> _
        Public Property Vehicles() As ResultVehicle()
            Get
                Return Me.vehiclesField
            End Get
            Set(value As ResultVehicle())
                Me.vehiclesField = value
                Me.RaisePropertyChanged("Vehicles")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Order:=9), _
         System.Xml.Serialization.XmlArrayItemAttribute("InsuranceAddress", IsNullable:=False)> _
        Public Property InsuranceAddresses() As QualifiedResultAddress()
            Get
                Return Me.insuranceAddressesField
            End Get
            Set(value As QualifiedResultAddress())
                Me.insuranceAddressesField = value
                Me.RaisePropertyChanged("InsuranceAddresses")
            End Set
        End Property

        ''' <summary>
        ''' Each class declares its own event and raiser rather than sharing a base, so a change to
        ''' the notification pattern has to be repeated in every class here.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' AnonymousType True maps this class to the unnamed type nested inside the VinSearch element,
    ''' so it appears in the XML only as that element's content, with a single Vin child.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    <System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class InsCarrierDiscoveryReportSearchDatasetVinSearch
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private vinField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Vin() As String
            Get
                Return Me.vinField
            End Get
            Set(value As String)
                Me.vinField = value
                Me.RaisePropertyChanged("Vin")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Also an anonymous type. It appears only as the content of the SubjectSearch element, whose
    ''' one Subject child is an IdentificationType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    <System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class InsCarrierDiscoveryReportSearchDatasetSubjectSearch
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private subjectField As IdentificationType

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Subject() As IdentificationType
            Get
                Return Me.subjectField
            End Get
            Set(value As IdentificationType)
                Me.subjectField = value
                Me.RaisePropertyChanged("Subject")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Pairs an element's text with an optional ref attribute. For example, Value abc with ref s1
    ''' serializes as an element carrying the attribute ref equal to s1 and the text abc.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")>
    <System.SerializableAttribute()>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class IdentificationType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private refField As String

        Private valueField As String

        ''' <summary>
        ''' Typed IDREF, so by XML schema rules the text should match an ID value declared elsewhere
        ''' in the same document. The property itself stores whatever string it is given.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")>
        Public Property ref() As String
            Get
                Return Me.refField
            End Get
            Set(value As String)
                Me.refField = value
                Me.RaisePropertyChanged("ref")
            End Set
        End Property

        ''' <summary>
        ''' XmlText makes Value the element's character content rather than a child element, which
        ''' is why it has no Order.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()>
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                ' Inside this setter, value names the parameter, not the Value property, because
                ' VB names are case-insensitive and the parameter takes precedence.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same local-copy pattern as the other classes: the delegate is read once, so the null
        ''' test and the call see the same handler list.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
