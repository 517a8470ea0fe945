' Defines XML data classes for one insurance rule-plan schema namespace: auto coverage limits,
' lien holders, a covered property with its coverage limits, deductibles and liens, and dispute
' statements. XmlSerializer reads and writes each class through its public properties. The Order
' values fix the element sequence, and the XmlArray/XmlArrayItem pairs put repeated children
' inside a wrapper element. CCCoveredPropertyInfoType nests the others by holding a LienInfoType
' array, a CCPropertyCoverageLimitsType and a CCPropertyCoverageDeductibleInfoType. Every setter
' stores its value and then calls its own class's RaisePropertyChanged with the property name; the
' classes hold no static state and need no call order.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class CCAutoCoverageLimitsType
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Limits and deductibles are held as strings tagged nonNegativeInteger, so this class does
        ''' no numeric parsing or range check and writes whatever text is assigned. A field left
        ''' Nothing makes XmlSerializer omit that element, which keeps an absent limit distinct from
        ''' a limit of zero.
        ''' </summary>
        Private bodilyInjuryLimitField As String
        
        Private occurrenceLimitField As String
        
        Private propertyDamageLimitField As String
        
        Private combinedSingleLimitField As String
        
        Private uninsuredMotoristsIndividualLimitField As String
        
        Private uninsuredMotoristsOccurrenceLimitField As String
        
        Private underinsuredMotoristsIndividualLimitField As String
        
        Private underinsuredMotoristsOccurrenceLimitField As String
        
        Private collisionDeductibleField As String
        
        Private comprehensiveDeductibleField As String
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=0)>  _
        Public Property BodilyInjuryLimit() As String
            Get
                ' Returns the stored text unchanged; an unset limit comes back as Nothing, not as
                ' an empty string or zero.
                Return Me.bodilyInjuryLimitField
            End Get
            Set
                ' The field is written before the notification, so a handler that reads
                ' BodilyInjuryLimit inside PropertyChanged already sees the new value.
                Me.bodilyInjuryLimitField = value
                ' The string must match the property name exactly, because listeners such as data
                ' bindings match on it. A renamed property whose string is not updated leaves
                ' those listeners unnotified.
                Me.RaisePropertyChanged("BodilyInjuryLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=1)>  _
        Public Property OccurrenceLimit() As String
            Get
                Return Me.occurrenceLimitField
            End Get
            Set
                ' No equality check is made, so assigning the same value again still raises
                ' PropertyChanged.
                Me.occurrenceLimitField = value
                Me.RaisePropertyChanged("OccurrenceLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=2)>  _
        Public Property PropertyDamageLimit() As String
            Get
                Return Me.propertyDamageLimitField
            End Get
            Set
                Me.propertyDamageLimitField = value
                Me.RaisePropertyChanged("PropertyDamageLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=3)>  _
        Public Property CombinedSingleLimit() As String
            Get
                ' nonNegativeInteger has no upper bound. A value such as "300000" converts cleanly
                ' with CInt, but text above 2147483647 needs Long or Decimal, so callers should
                ' pick the conversion type with that in mind.
                Return Me.combinedSingleLimitField
            End Get
            Set
                ' Like every setter here, this takes whatever string the caller gives, including
                ' non-digit text; any check against the nonNegativeInteger type happens only when
                ' the value is serialized or read back.
                Me.combinedSingleLimitField = value
                Me.RaisePropertyChanged("CombinedSingleLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=4)>  _
        Public Property UninsuredMotoristsIndividualLimit() As String
            Get
                Return Me.uninsuredMotoristsIndividualLimitField
            End Get
            Set
                Me.uninsuredMotoristsIndividualLimitField = value
                Me.RaisePropertyChanged("UninsuredMotoristsIndividualLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=5)>  _
        Public Property UninsuredMotoristsOccurrenceLimit() As String
            Get
                ' A reader that treats Nothing as zero cannot later tell an omitted element from a
                ' real zero limit, so the two cases should stay separate until they are used.
                Return Me.uninsuredMotoristsOccurrenceLimitField
            End Get
            Set
                Me.uninsuredMotoristsOccurrenceLimitField = value
                Me.RaisePropertyChanged("UninsuredMotoristsOccurrenceLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=6)>  _
        Public Property UnderinsuredMotoristsIndividualLimit() As String
            Get
                Return Me.underinsuredMotoristsIndividualLimitField
            End Get
            Set
                Me.underinsuredMotoristsIndividualLimitField = value
                Me.RaisePropertyChanged("UnderinsuredMotoristsIndividualLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=7)>  _
        Public Property UnderinsuredMotoristsOccurrenceLimit() As String
            Get
                Return Me.underinsuredMotoristsOccurrenceLimitField
            End Get
            Set
                Me.underinsuredMotoristsOccurrenceLimitField = value
                Me.RaisePropertyChanged("UnderinsuredMotoristsOccurrenceLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=8)>  _
        Public Property CollisionDeductible() As String
            Get
                ' Deductibles sit in the same element sequence as the limits, at Order 8 and 9,
                ' after all the limit elements.
                Return Me.collisionDeductibleField
            End Get
            Set
                Me.collisionDeductibleField = value
                Me.RaisePropertyChanged("CollisionDeductible")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=9)>  _
        Public Property ComprehensiveDeductible() As String
            Get
                ' Order 9 is the highest value in this class. XmlSerializer requires an Order on
                ' every element member once any member has one, so a property added here needs
                ' Order 10 or a renumbering.
                Return Me.comprehensiveDeductibleField
            End Get
            Set
                Me.comprehensiveDeductibleField = value
                ' The last setter follows the same store-then-notify pattern as the rest.
                Me.RaisePropertyChanged("ComprehensiveDeductible")
            End Set
        End Property
        
        ''' <summary>
        ''' A Visual Basic Event keeps its subscribers in a hidden delegate field named
        ''' PropertyChangedEvent, which RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that other parts of this partial class or derived classes can raise the
        ''' event for names of their own.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied into a local before the test. If another thread removes the
            ' last handler between the check and the call, the local copy still holds a delegate,
            ' so the call cannot fail with a null reference.
            Dim propertyChangedHandler As Global.System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the call is skipped, so setters
            ' behave the same whether or not anything listens.
            If (Not (propertyChangedHandler) Is Nothing) Then
                ' Passes this instance as sender and a new PropertyChangedEventArgs with the name.
                ' Handlers run in subscription order on the setter's thread, and an exception
                ' thrown by one propagates out of the setter after the field has already changed.
                propertyChangedHandler(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class LienInfoType
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each lien holder is a flat record of four strings written at Order 0 to 3. None of them
        ''' has a DataType, so the sequence number is plain text and serializes as is, digits or
        ''' not.
        ''' </summary>
        Private lienHolderSequenceNumberField As String
        
        Private lienHolderNameField As String
        
        Private lienHolderStreetAddressField As String
        
        ''' <summary>
        ''' City, state and ZIP share one string, so this class has no separate parts to validate or
        ''' format.
        ''' </summary>
        Private lienHolderCityStateZipField As String
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property LienHolderSequenceNumber() As String
            Get
                ' Returns Nothing when unset; XmlSerializer then omits the element, and reading
                ' that XML back leaves the property Nothing.
                Return Me.lienHolderSequenceNumberField
            End Get
            Set
                ' Storing before raising keeps handlers consistent with the new value, as in every
                ' class here.
                Me.lienHolderSequenceNumberField = value
                Me.RaisePropertyChanged("LienHolderSequenceNumber")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property LienHolderName() As String
            Get
                Return Me.lienHolderNameField
            End Get
            Set
                Me.lienHolderNameField = value
                Me.RaisePropertyChanged("LienHolderName")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property LienHolderStreetAddress() As String
            Get
                Return Me.lienHolderStreetAddressField
            End Get
            Set
                Me.lienHolderStreetAddressField = value
                Me.RaisePropertyChanged("LienHolderStreetAddress")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property LienHolderCityStateZip() As String
            Get
                ' No property in this class links to another, so the setters can be called in any
                ' order.
                Return Me.lienHolderCityStateZipField
            End Get
            Set
                Me.lienHolderCityStateZipField = value
                Me.RaisePropertyChanged("LienHolderCityStateZip")
            End Set
        End Property
        
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class keeps its own copy of this method and event. Nothing here passes a nested
        ''' object's events on to the object that holds it, so listeners must subscribe to each
        ''' instance they care about.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As Global.System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                ' The sender is the LienInfoType instance itself, not the
                ' CCCoveredPropertyInfoType whose array may hold it.
                propertyChangedHandler(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class CCCoveredPropertyInfoType
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The address is split into two strings here, street and a combined city-state-ZIP line,
        ''' matching the layout of LienInfoType.
        ''' </summary>
        Private propertyStreetAddressField As String
        
        Private propertyCityStateZipField As String
        
        ''' <summary>
        ''' Written as a PropertyCoverageInfo wrapper element with one PropertyCoverageType child
        ''' per array item, at Order 2 between the address strings and the limits object.
        ''' </summary>
        Private propertyCoverageInfoField() As CCPropertyCoverageType
        
        ''' <summary>
        ''' A single nested object. If it is Nothing, the PropertyCoverageLimitsInfo element is
        ''' omitted; otherwise its own eighteen children are written in their Order.
        ''' </summary>
        Private propertyCoverageLimitsInfoField As CCPropertyCoverageLimitsType
        
        ''' <summary>
        ''' With two LienInfoType items the XML holds one LienInfoList element containing two
        ''' LienInfo elements. A Nothing array omits LienInfoList entirely, while a zero-length
        ''' array writes an empty LienInfoList.
        ''' </summary>
        Private lienInfoListField() As LienInfoType
        
        Private propertyCoverageDeductibleInfoField As CCPropertyCoverageDeductibleInfoType
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property PropertyStreetAddress() As String
            Get
                Return Me.propertyStreetAddressField
            End Get
            Set
                Me.propertyStreetAddressField = value
                Me.RaisePropertyChanged("PropertyStreetAddress")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property PropertyCityStateZip() As String
            Get
                Return Me.propertyCityStateZipField
            End Get
            Set
                Me.propertyCityStateZipField = value
                Me.RaisePropertyChanged("PropertyCityStateZip")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlArrayAttribute(Order:=2), _
         Global.System.Xml.Serialization.XmlArrayItemAttribute("PropertyCoverageType", IsNullable:=false)>  _
        Public Property PropertyCoverageInfo() As CCPropertyCoverageType()
            Get
                ' Returns the stored array reference itself, so a caller that changes an element
                ' changes this object's data directly.
                Return Me.propertyCoverageInfoField
            End Get
            Set
                ' The setter keeps the caller's array reference. Changing an element of that array
                ' later raises no PropertyChanged; only assigning a new array does.
                Me.propertyCoverageInfoField = value
                Me.RaisePropertyChanged("PropertyCoverageInfo")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property PropertyCoverageLimitsInfo() As CCPropertyCoverageLimitsType
            Get
                ' Callers must test for Nothing before reading the nested limits, since XML
                ' without this element leaves it unset.
                Return Me.propertyCoverageLimitsInfoField
            End Get
            Set
                Me.propertyCoverageLimitsInfoField = value
                Me.RaisePropertyChanged("PropertyCoverageLimitsInfo")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlArrayAttribute(Order:=4), _
         Global.System.Xml.Serialization.XmlArrayItemAttribute("LienInfo", IsNullable:=false)>  _
        Public Property LienInfoList() As LienInfoType()
            Get
                ' IsNullable:=false on the item means Nothing entries are not written as nil
                ' elements, so the item count in the XML can be lower than the array length.
                Return Me.lienInfoListField
            End Get
            Set
                ' Assigning a new array replaces the whole list at once; there is no add or remove
                ' member that raises the event per lien.
                Me.lienInfoListField = value
                Me.RaisePropertyChanged("LienInfoList")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property PropertyCoverageDeductibleInfo() As CCPropertyCoverageDeductibleInfoType
            Get
                ' The deductible object comes last, at Order 5, after the lien list, so XML with
                ' these elements in another order does not map to this class as declared.
                Return Me.propertyCoverageDeductibleInfoField
            End Get
            Set
                Me.propertyCoverageDeductibleInfoField = value
                Me.RaisePropertyChanged("PropertyCoverageDeductibleInfo")
            End Set
        End Property
        
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As Global.System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                ' Notifies only for this object's own six properties; edits made inside the nested
                ' limit, deductible or lien objects raise events on those objects.
                propertyChangedHandler(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class CCPropertyCoverageLimitsType
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Eighteen limit amounts at Order 0 to 17, all strings tagged nonNegativeInteger. A to F
        ''' come first and the four-letter codes follow in declaration order, which is also the
        ''' order they are written.
        ''' </summary>
        Private coverageALimitField As String
        
        Private coverageBLimitField As String
        
        Private coverageCLimitField As String
        
        Private coverageDLimitField As String
        
        Private coverageELimitField As String
        
        Private coverageFLimitField As String
        
        Private coverageBUSPLimitField As String
        
        Private coverageERQKLimitField As String
        
        Private coverageFARMLimitField As String
        
        Private coverageFIRALimitField As String
        
        Private coverageGRPLimitField As String
        
        Private coverageHDCRLimitField As String
        
        Private coveragePPRCLimitField As String
        
        Private coverageSCPPLimitField As String
        
        Private coverageUMBRLimitField As String
        
        Private coverageWTCRLimitField As String
        
        Private coverageMOLDLimitField As String
        
        Private coverageOTHRLimitField As String
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=0)>  _
        Public Property CoverageALimit() As String
            Get
                ' Reading an unset limit returns Nothing, so code that totals limits must skip or
                ' test each value before converting it.
                Return Me.coverageALimitField
            End Get
            Set
                ' Setting a limit to Nothing raises PropertyChanged as well and removes the
                ' element from the next serialized output.
                Me.coverageALimitField = value
                Me.RaisePropertyChanged("CoverageALimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=1)>  _
        Public Property CoverageBLimit() As String
            Get
                Return Me.coverageBLimitField
            End Get
            Set
                Me.coverageBLimitField = value
                Me.RaisePropertyChanged("CoverageBLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=2)>  _
        Public Property CoverageCLimit() As String
            Get
                Return Me.coverageCLimitField
            End Get
            Set
                Me.coverageCLimitField = value
                Me.RaisePropertyChanged("CoverageCLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=3)>  _
        Public Property CoverageDLimit() As String
            Get
                Return Me.coverageDLimitField
            End Get
            Set
                Me.coverageDLimitField = value
                Me.RaisePropertyChanged("CoverageDLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=4)>  _
        Public Property CoverageELimit() As String
            Get
                Return Me.coverageELimitField
            End Get
            Set
                Me.coverageELimitField = value
                Me.RaisePropertyChanged("CoverageELimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=5)>  _
        Public Property CoverageFLimit() As String
            Get
                Return Me.coverageFLimitField
            End Get
            Set
                Me.coverageFLimitField = value
                Me.RaisePropertyChanged("CoverageFLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=6)>  _
        Public Property CoverageBUSPLimit() As String
            Get
                ' The four-letter limits follow the same rules as A to F: same DataType, same
                ' omission of Nothing, and the next Order after the one before.
                Return Me.coverageBUSPLimitField
            End Get
            Set
                Me.coverageBUSPLimitField = value
                Me.RaisePropertyChanged("CoverageBUSPLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=7)>  _
        Public Property CoverageERQKLimit() As String
            Get
                Return Me.coverageERQKLimitField
            End Get
            Set
                Me.coverageERQKLimitField = value
                Me.RaisePropertyChanged("CoverageERQKLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=8)>  _
        Public Property CoverageFARMLimit() As String
            Get
                Return Me.coverageFARMLimitField
            End Get
            Set
                Me.coverageFARMLimitField = value
                Me.RaisePropertyChanged("CoverageFARMLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=9)>  _
        Public Property CoverageFIRALimit() As String
            Get
                Return Me.coverageFIRALimitField
            End Get
            Set
                Me.coverageFIRALimitField = value
                Me.RaisePropertyChanged("CoverageFIRALimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=10)>  _
        Public Property CoverageGRPLimit() As String
            Get
                Return Me.coverageGRPLimitField
            End Get
            Set
                Me.coverageGRPLimitField = value
                Me.RaisePropertyChanged("CoverageGRPLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=11)>  _
        Public Property CoverageHDCRLimit() As String
            Get
                ' Order 11; the sequence has no gaps, so a value inserted in the middle means
                ' renumbering every property after it.
                Return Me.coverageHDCRLimitField
            End Get
            Set
                Me.coverageHDCRLimitField = value
                Me.RaisePropertyChanged("CoverageHDCRLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=12)>  _
        Public Property CoveragePPRCLimit() As String
            Get
                Return Me.coveragePPRCLimitField
            End Get
            Set
                Me.coveragePPRCLimitField = value
                Me.RaisePropertyChanged("CoveragePPRCLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=13)>  _
        Public Property CoverageSCPPLimit() As String
            Get
                Return Me.coverageSCPPLimitField
            End Get
            Set
                Me.coverageSCPPLimitField = value
                Me.RaisePropertyChanged("CoverageSCPPLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=14)>  _
        Public Property CoverageUMBRLimit() As String
            Get
                Return Me.coverageUMBRLimitField
            End Get
            Set
                Me.coverageUMBRLimitField = value
                Me.RaisePropertyChanged("CoverageUMBRLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=15)>  _
        Public Property CoverageWTCRLimit() As String
            Get
                Return Me.coverageWTCRLimitField
            End Get
            Set
                Me.coverageWTCRLimitField = value
                Me.RaisePropertyChanged("CoverageWTCRLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=16)>  _
        Public Property CoverageMOLDLimit() As String
            Get
                Return Me.coverageMOLDLimitField
            End Get
            Set
                Me.coverageMOLDLimitField = value
                Me.RaisePropertyChanged("CoverageMOLDLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=17)>  _
        Public Property CoverageOTHRLimit() As String
            Get
                Return Me.coverageOTHRLimitField
            End Get
            Set
                ' CoverageOTHRLimit holds the highest Order, 17. A property appended after it
                ' takes 18 so that the existing element sequence stays as it is.
                Me.coverageOTHRLimitField = value
                Me.RaisePropertyChanged("CoverageOTHRLimit")
            End Set
        End Property
        
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As Global.System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                ' Raised on every limit assignment with that property's own name, so one handler
                ' can tell which of the eighteen limits changed.
                propertyChangedHandler(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class CCPropertyCoverageDeductibleInfoType
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Two deductible amounts, AllPerilsLimit at Order 0 and TheftLimit at Order 1, held as
        ''' nonNegativeInteger strings like the limits above.
        ''' </summary>
        Private allPerilsLimitField As String
        
        Private theftLimitField As String
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=0)>  _
        Public Property AllPerilsLimit() As String
            Get
                Return Me.allPerilsLimitField
            End Get
            Set
                Me.allPerilsLimitField = value
                ' Raises the event under the property name AllPerilsLimit, which is also the name
                ' a binding must use.
                Me.RaisePropertyChanged("AllPerilsLimit")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=1)>  _
        Public Property TheftLimit() As String
            Get
                Return Me.theftLimitField
            End Get
            Set
                Me.theftLimitField = value
                ' With both values Nothing, the parent still writes an empty
                ' PropertyCoverageDeductibleInfo element as long as this object itself is not
                ' Nothing.
                Me.RaisePropertyChanged("TheftLimit")
            End Set
        End Property
        
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As Global.System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class CCDisputeStatementsType
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Date is a value type, so an unset DisputeFiledDate holds the default Date (year 1,
        ''' January 1), not Nothing. No member of this class marks it absent, and XmlSerializer
        ''' writes it as an xs:dateTime element.
        ''' </summary>
        Private disputeFiledDateField As Date
        
        Private filedByNameField As String
        
        Private filedByRelationshipField As String
        
        ''' <summary>
        ''' The same holds here: a resolution date that was never set still serializes as the
        ''' default Date, so readers cannot rely on the element being missing.
        ''' </summary>
        Private resolutionDateField As Date
        
        ''' <summary>
        ''' Narrative lines are written inside a DisputeNarrativeMessages wrapper with one
        ''' NarrativeStatement child per string; Nothing entries are skipped on write.
        ''' </summary>
        Private disputeNarrativeMessagesField() As String
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DisputeFiledDate() As Date
            Get
                Return Me.disputeFiledDateField
            End Get
            Set
                ' The Date's Kind affects the serialized text: a Utc value is written with a Z
                ' suffix, a Local value with its offset, and an Unspecified value with no zone.
                Me.disputeFiledDateField = value
                Me.RaisePropertyChanged("DisputeFiledDate")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property FiledByName() As String
            Get
                Return Me.filedByNameField
            End Get
            Set
                Me.filedByNameField = value
                Me.RaisePropertyChanged("FiledByName")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property FiledByRelationship() As String
            Get
                Return Me.filedByRelationshipField
            End Get
            Set
                Me.filedByRelationshipField = value
                Me.RaisePropertyChanged("FiledByRelationship")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ResolutionDate() As Date
            Get
                Return Me.resolutionDateField
            End Get
            Set
                Me.resolutionDateField = value
                ' The setter does not compare ResolutionDate with DisputeFiledDate, so any order
                ' of the two dates is stored as given.
                Me.RaisePropertyChanged("ResolutionDate")
            End Set
        End Property
        
        '''<remarks/>
        <Global.System.Xml.Serialization.XmlArrayAttribute(Order:=4), _
         Global.System.Xml.Serialization.XmlArrayItemAttribute("NarrativeStatement", IsNullable:=false)>  _
        Public Property DisputeNarrativeMessages() As String()
            Get
                ' Returns the stored array reference; editing its strings in place raises no
                ' PropertyChanged.
                Return Me.disputeNarrativeMessagesField
            End Get
            Set
                Me.disputeNarrativeMessagesField = value
                ' Raised only when a whole new array is assigned, with the name
                ' DisputeNarrativeMessages.
                Me.RaisePropertyChanged("DisputeNarrativeMessages")
            End Set
        End Property
        
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As Global.System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                ' Handlers receive the CCDisputeStatementsType instance as sender and can read the
                ' changed property by the name in the event arguments.
                propertyChangedHandler(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
