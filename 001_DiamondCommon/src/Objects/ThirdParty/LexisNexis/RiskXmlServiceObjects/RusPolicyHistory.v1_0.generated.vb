' Holds XML-serializable classes for one rule-plan namespace: vehicle interested parties with
' owner and lease addresses, a summary with carrier discovery and enhanced history sections, and a
' set of product reference strings. Each class keeps its values in private fields. Each property
' setter stores the value and then calls RaisePropertyChanged, which passes the property name to
' any PropertyChanged subscribers. Parent objects hold their children by reference:
' ResultVehicleInterestedParties holds the party array, owner and lease objects, and
' CDISSummaryType holds the two summary sections. Counts are kept as text, and optional Booleans
' are paired with Specified flags that decide whether they are written.
Option Strict On
Option Explicit On


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class ResultVehicleInterestedParties
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Because the property uses XmlElement rather than XmlArray, each array item is read and
        ''' written as a repeated sibling VinInterestedParty element directly inside this element,
        ''' with no wrapper element; an array left as Nothing writes no such elements.
        ''' </summary>
        Private vinInterestedPartyField() As VinInterestedParty
        
        ''' <summary>
        ''' The three properties carry Order values 0 to 2, which fixes their element sequence in
        ''' the XML. XmlSerializer requires an Order on every element member once one member has it,
        ''' so a new property added to this class needs its own Order value or building the
        ''' serializer fails.
        ''' </summary>
        Private ownerField As OwnerType
        
        Private leaseOrLesseeField As LeaseOrLesseeType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("VinInterestedParty", Order:=0)>  _
        Public Property VinInterestedParty() As VinInterestedParty()
            Get
                Return Me.vinInterestedPartyField
            End Get
            Set
                ' Only a whole new array reaches this setter, so changing an item inside the
                ' existing array raises no PropertyChanged for this class.
                Me.vinInterestedPartyField = value
                ' The event fires on every assignment, including one that stores the same
                ' reference again, because nothing compares the old and new values.
                Me.RaisePropertyChanged("VinInterestedParty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Owner() As OwnerType
            Get
                Return Me.ownerField
            End Get
            Set
                ' Owner and LeaseOrLessee hold separate object references, so replacing one leaves
                ' the other and any shared QualifiedAddress instance untouched.
                Me.ownerField = value
                Me.RaisePropertyChanged("Owner")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property LeaseOrLessee() As LeaseOrLesseeType
            Get
                Return Me.leaseOrLesseeField
            End Get
            Set
                Me.leaseOrLesseeField = value
                Me.RaisePropertyChanged("LeaseOrLessee")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the hidden field Visual Basic creates for the
            ' PropertyChanged event. Copying it to a local first means a handler removed on
            ' another thread between the test and the call cannot leave a Nothing delegate to
            ' invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the notification is skipped; the setter has already stored the
            ' value, so assignment works the same with or without listeners.
            If (Not (propertyChanged) Is Nothing) Then
                ' The name passed here is a string literal written in each setter, so renaming a
                ' property without changing its literal makes listeners receive a name that no
                ' longer matches any property.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class VinInterestedParty
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' None of these properties has an XmlElement attribute, so element names come from the
        ''' property names and the order follows declaration order. Adding an Order to only one of
        ''' them would require Orders on all three.
        ''' </summary>
        Private descriptionField As String
        
        Private typeField As String
        
        Private fsiDescriptionField As String
        
        '''<remarks/>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                ' Type and Description are independent strings; setting one does not read or
                ' change the other, and either may be Nothing when its element is absent.
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiDescription() As String
            Get
                Return Me.fsiDescriptionField
            End Get
            Set
                Me.fsiDescriptionField = value
                Me.RaisePropertyChanged("FsiDescription")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same copy-then-invoke pattern as in the other classes, so a handler detached
            ' concurrently cannot cause a call on Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class OwnerType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The QualifiedAddress and AddressFieldStatusIndicator values are kept only as references.
        ''' This class neither validates them nor keeps them consistent with each other.
        ''' </summary>
        Private qualifiedAddressField As QualifiedAddress
        
        ''' <summary>
        ''' Without Order attributes in this class, the address element is written before the
        ''' indicator element because the properties are declared in that order.
        ''' </summary>
        Private fieldStatusIndicatorField As AddressFieldStatusIndicator
        
        '''<remarks/>
        Public Property QualifiedAddress() As QualifiedAddress
            Get
                Return Me.qualifiedAddressField
            End Get
            Set
                Me.qualifiedAddressField = value
                Me.RaisePropertyChanged("QualifiedAddress")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FieldStatusIndicator() As AddressFieldStatusIndicator
            Get
                Return Me.fieldStatusIndicatorField
            End Get
            Set
                ' Assigning Nothing is allowed and raises the notification like any other value;
                ' XmlSerializer then omits the element on output.
                Me.fieldStatusIndicatorField = value
                Me.RaisePropertyChanged("FieldStatusIndicator")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class LeaseOrLesseeType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' LeaseOrLesseeType carries only the address, with Order 0, so it has no status indicator
        ''' counterpart to the one in OwnerType.
        ''' </summary>
        Private qualifiedAddressField As QualifiedAddress
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property QualifiedAddress() As QualifiedAddress
            Get
                Return Me.qualifiedAddressField
            End Get
            Set
                Me.qualifiedAddressField = value
                Me.RaisePropertyChanged("QualifiedAddress")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Listeners receive this instance as the sender, so a handler attached to several
                ' objects can tell which lease or lessee changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class CDISSummaryType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Both sections are nested objects. When a section element is missing from the XML, its
        ''' property stays Nothing, so callers must test it before reading counts through it.
        ''' </summary>
        Private carrierDiscoveryField As CDISSummaryTypeCarrierDiscovery
        
        Private enhancedHistoryDataField As CDISSummaryTypeEnhancedHistoryData
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CarrierDiscovery() As CDISSummaryTypeCarrierDiscovery
            Get
                Return Me.carrierDiscoveryField
            End Get
            Set
                Me.carrierDiscoveryField = value
                ' Replacing the whole CarrierDiscovery object raises the notification here.
                ' Changes made inside that object raise only its own PropertyChanged, not this
                ' one.
                Me.RaisePropertyChanged("CarrierDiscovery")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property EnhancedHistoryData() As CDISSummaryTypeEnhancedHistoryData
            Get
                Return Me.enhancedHistoryDataField
            End Get
            Set
                Me.enhancedHistoryDataField = value
                Me.RaisePropertyChanged("EnhancedHistoryData")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class CDISSummaryTypeCarrierDiscovery
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The nonNegativeInteger counts are held as strings, so the text in the XML is kept as
        ''' received. For example, the values "9" and "12" compare as text with "9" first, so parse
        ''' them before any numeric comparison or sum.
        ''' </summary>
        Private policiesFoundTotalField As String
        
        Private policiesFoundSubjectField As String
        
        Private priorPoliciesFoundTotalField As String
        
        ''' <summary>
        ''' The value field and its Specified flag are separate. A Boolean field starts as False, so
        ''' a False here means either that the XML said false or that the element was absent, and
        ''' only the flag tells the two apart.
        ''' </summary>
        Private currentPolicyFoundField As Boolean
        
        ''' <summary>
        ''' XmlSerializer sets this flag to True when it reads the CurrentPolicyFound element and
        ''' checks it before writing. With the flag False, the element is left out of the output
        ''' entirely.
        ''' </summary>
        Private currentPolicyFoundFieldSpecified As Boolean
        
        Private possibleLapseInCoverageField As Boolean
        
        Private possibleLapseInCoverageFieldSpecified As Boolean
        
        ''' <summary>
        ''' AgeOfPolicy has no DataType, so any text is accepted as it stands and no numeric form is
        ''' checked or implied.
        ''' </summary>
        Private ageOfPolicyField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=0)>  _
        Public Property PoliciesFoundTotal() As String
            Get
                Return Me.policiesFoundTotalField
            End Get
            Set
                Me.policiesFoundTotalField = value
                Me.RaisePropertyChanged("PoliciesFoundTotal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=1)>  _
        Public Property PoliciesFoundSubject() As String
            Get
                Return Me.policiesFoundSubjectField
            End Get
            Set
                Me.policiesFoundSubjectField = value
                Me.RaisePropertyChanged("PoliciesFoundSubject")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=2)>  _
        Public Property PriorPoliciesFoundTotal() As String
            Get
                Return Me.priorPoliciesFoundTotalField
            End Get
            Set
                Me.priorPoliciesFoundTotalField = value
                Me.RaisePropertyChanged("PriorPoliciesFoundTotal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property CurrentPolicyFound() As Boolean
            Get
                Return Me.currentPolicyFoundField
            End Get
            Set
                ' Setting CurrentPolicyFound leaves CurrentPolicyFoundSpecified unchanged. To emit
                ' the element, set both: for example, True and True writes the element with the
                ' value true, while True and False writes nothing.
                Me.currentPolicyFoundField = value
                Me.RaisePropertyChanged("CurrentPolicyFound")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CurrentPolicyFoundSpecified() As Boolean
            Get
                Return Me.currentPolicyFoundFieldSpecified
            End Get
            Set
                ' The flag raises its own notification under its own name, so setting a value and
                ' its flag produces two separate events.
                Me.currentPolicyFoundFieldSpecified = value
                Me.RaisePropertyChanged("CurrentPolicyFoundSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property PossibleLapseInCoverage() As Boolean
            Get
                Return Me.possibleLapseInCoverageField
            End Get
            Set
                ' Works the same way as CurrentPolicyFound: the value is written only when
                ' PossibleLapseInCoverageSpecified is True.
                Me.possibleLapseInCoverageField = value
                Me.RaisePropertyChanged("PossibleLapseInCoverage")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PossibleLapseInCoverageSpecified() As Boolean
            Get
                Return Me.possibleLapseInCoverageFieldSpecified
            End Get
            Set
                ' Clearing this flag after a read drops the element on the next write, even though
                ' PossibleLapseInCoverage still holds the value that was read.
                Me.possibleLapseInCoverageFieldSpecified = value
                Me.RaisePropertyChanged("PossibleLapseInCoverageSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property AgeOfPolicy() As String
            Get
                Return Me.ageOfPolicyField
            End Get
            Set
                Me.ageOfPolicyField = value
                Me.RaisePropertyChanged("AgeOfPolicy")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class CDISSummaryTypeEnhancedHistoryData
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' All three counts here are nonNegativeInteger text, just like the carrier discovery
        ''' counts, so the same parse-before-compare rule applies.
        ''' </summary>
        Private autoClaimsReportedField As String
        
        Private accidentHistoryReportedField As String
        
        Private totalEnhancedHitsField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=0)>  _
        Public Property AutoClaimsReported() As String
            Get
                Return Me.autoClaimsReportedField
            End Get
            Set
                Me.autoClaimsReportedField = value
                Me.RaisePropertyChanged("AutoClaimsReported")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=1)>  _
        Public Property AccidentHistoryReported() As String
            Get
                Return Me.accidentHistoryReportedField
            End Get
            Set
                Me.accidentHistoryReportedField = value
                Me.RaisePropertyChanged("AccidentHistoryReported")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=2)>  _
        Public Property TotalEnhancedHits() As String
            Get
                ' TotalEnhancedHits is stored as its own value. Nothing here adds up
                ' AutoClaimsReported and AccidentHistoryReported to produce it or checks it
                ' against them.
                Return Me.totalEnhancedHitsField
            End Get
            Set
                Me.totalEnhancedHitsField = value
                Me.RaisePropertyChanged("TotalEnhancedHits")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class CDISProductReferenceType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' These three reference values are plain strings with no DataType, so they are carried
        ''' through as text without any format check.
        ''' </summary>
        Private carrierDiscoveryField As String
        
        Private accidentHistoryField As String
        
        Private claimsDiscoveryAutoField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CarrierDiscovery() As String
            Get
                Return Me.carrierDiscoveryField
            End Get
            Set
                Me.carrierDiscoveryField = value
                Me.RaisePropertyChanged("CarrierDiscovery")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property AccidentHistory() As String
            Get
                Return Me.accidentHistoryField
            End Get
            Set
                Me.accidentHistoryField = value
                Me.RaisePropertyChanged("AccidentHistory")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ClaimsDiscoveryAuto() As String
            Get
                Return Me.claimsDiscoveryAutoField
            End Get
            Set
                ' Each reference value is set on its own; assigning one raises a notification for
                ' that property only.
                Me.claimsDiscoveryAutoField = value
                Me.RaisePropertyChanged("ClaimsDiscoveryAuto")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Same pattern as the other classes: the notification is skipped when no handler
                ' is attached, and the stored value stays as it was set.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
