Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class ClueInstantIDSearchBySubjects
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the one subject identification. It is Nothing until it is set or filled by
        ''' deserialization, and while it is Nothing XmlSerializer writes no Subject element. The
        ''' Order value on the property means any member added to this type also needs an Order, or
        ''' XmlSerializer refuses the type.
        ''' </summary>
        Private subjectField As IdentificationType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Subject() As IdentificationType
            Get
                ' Returns the stored reference itself, so a caller that edits the
                ' IdentificationType in place changes this request without any PropertyChanged
                ' notice from this class.
                Return Me.subjectField
            End Get
            Set
                ' The field is assigned before the event fires, so a handler that reads Subject
                ' back inside its callback already sees the new value.
                Me.subjectField = value
                ' Fires on every assignment, including one that stores the same value again,
                ' because the setter never compares against the old value.
                Me.RaisePropertyChanged("Subject")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners subscribe here. VB backs the event with a hidden PropertyChangedEvent field,
        ''' which RaisePropertyChanged reads directly instead of using RaiseEvent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter in the class funnels through this one method. It is Protected, so a
        ''' subclass can announce its own changes on the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local means the null test and the call use the same
            ' snapshot. A handler removed on another thread between the two steps therefore cannot
            ' turn the call into a null reference.
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the backing field is Nothing and the method returns quietly, so
            ' a setter works the same whether or not anything listens.
            If (Not (changedHandler) Is Nothing) Then
                ' Each subscriber gets this instance as sender and new event args carrying the
                ' name. An exception thrown by a handler stops the remaining handlers and
                ' propagates out through the property setter that triggered it.
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InquiryCommercialDataPrefill
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The item attribute on Parameters makes each entry a Parameter child inside a Parameters
        ''' wrapper. Because the class is marked AnonymousType, it maps to an unnamed schema type
        ''' nested in its element rather than to a reusable named type.
        ''' </summary>
        Private parametersField() As ParameterType
        
        Private sourcesField As InsCDPSources
        
        ''' <summary>
        ''' Search criteria live in a separate object with its own event. Subscribers here hear only
        ''' when the whole SearchBy reference is replaced, not when a member inside it changes.
        ''' </summary>
        Private searchByField As CommercialDataPrefillSearchBy
        
        Private optionIdField As IdentificationType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Parameter", IsNullable:=false)>  _
        Public Property Parameters() As ParameterType()
            Get
                ' Hands out the live array. Writing to an element, for example Parameters(0) = p,
                ' changes the request silently, and only assigning a new array through the setter
                ' raises Parameters.
                Return Me.parametersField
            End Get
            Set
                Me.parametersField = value
                ' IsNullable False on the item attribute makes XmlSerializer skip Nothing entries
                ' instead of writing nil elements. A Nothing array leaves out the Parameters
                ' wrapper entirely.
                Me.RaisePropertyChanged("Parameters")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sources() As InsCDPSources
            Get
                Return Me.sourcesField
            End Get
            Set
                Me.sourcesField = value
                ' Replacing Sources with Nothing raises the event like any other value and removes
                ' the Sources element from the next serialized request.
                Me.RaisePropertyChanged("Sources")
            End Set
        End Property
        
        '''<remarks/>
        Public Property SearchBy() As CommercialDataPrefillSearchBy
            Get
                Return Me.searchByField
            End Get
            Set
                Me.searchByField = value
                ' The name is a string literal rather than NameOf, so renaming the property means
                ' editing this text by hand to keep binding clients in step.
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OptionId() As IdentificationType
            Get
                ' OptionId uses IdentificationType, the same type used for subjects, businesses,
                ' vehicles, addresses and policies in this namespace. The XML tag comes from the
                ' property or item name, not from the type.
                Return Me.optionIdField
            End Get
            Set
                Me.optionIdField = value
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and raiser because each one inherits Object directly.
        ''' A change to the notification pattern has to be repeated in every class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' The handler variable is local to this call, so concurrent setters on different
            ' properties each raise against whatever subscriber list existed when they ran.
            If (Not (changedHandler) Is Nothing) Then
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class CommercialDataPrefillSearchBy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This type has no AnonymousType flag, so it maps to a named schema type in the shared
        ''' namespace rather than an unnamed nested one.
        ''' </summary>
        Private subjectsField() As IdentificationType
        
        ''' <summary>
        ''' Businesses shares IdentificationType with Subjects. Only the item name, Business versus
        ''' Subject, tells the two lists apart in the XML, so swapping the arrays swaps their
        ''' meaning.
        ''' </summary>
        Private businessesField() As IdentificationType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=false)>  _
        Public Property Subjects() As IdentificationType()
            Get
                Return Me.subjectsField
            End Get
            Set
                Me.subjectsField = value
                ' Raised only when a new array is assigned. Resizing with ReDim Preserve creates a
                ' new array, so it only notifies if the result is assigned back through this
                ' setter.
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Business", IsNullable:=false)>  _
        Public Property Businesses() As IdentificationType()
            Get
                Return Me.businessesField
            End Get
            Set
                Me.businessesField = value
                ' A Nothing array omits the Businesses wrapper, so a request can carry subjects
                ' only, businesses only, both or neither.
                Me.RaisePropertyChanged("Businesses")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                ' The sender passed is the SearchBy object, so a handler attached to several
                ' objects can tell which one changed.
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InquiryPoliceOrder
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Plain strings such as State accept any text without validation. Nothing leaves the
        ''' element out of the XML, while an empty string is written as an empty element.
        ''' </summary>
        Private stateField As String
        
        Private additionalInfoField As String
        
        Private adjusterIdField As String
        
        Private agencyIdField As String
        
        Private agencyNameField As String
        
        ''' <summary>
        ''' Holds the enum's zero value until it is assigned. On its own, the field could not show
        ''' whether the value was chosen or merely defaulted, which is why the flag below exists.
        ''' </summary>
        Private agencyTypeField As POAgencyTypeEnum
        
        ''' <summary>
        ''' Companion flag for the XmlSerializer Specified convention. AgencyType is written only
        ''' while this is True, and deserialization sets it True when an AgencyType element is read.
        ''' </summary>
        Private agencyTypeFieldSpecified As Boolean
        
        Private claimNumberField As String
        
        Private lossDateTimeField As PrecisionDateTime
        
        Private precinctField As String
        
        Private reportNumberField As String
        
        ''' <summary>
        ''' Same pairing as AgencyType: the value is serialized only when serviceTypeFieldSpecified
        ''' is True.
        ''' </summary>
        Private serviceTypeField As POServiceTypeEnum
        
        Private serviceTypeFieldSpecified As Boolean
        
        Private specialProcessingNoteField As String
        
        Private companyNumberField As String
        
        ''' <summary>
        ''' Nested criteria object. Its Subjects, Vehicles and Addresses lists carry the search
        ''' keys, and changes inside it notify only its own listeners.
        ''' </summary>
        Private searchByField As PoliceOrderSearchBy
        
        Private orderIdField As String
        
        Private divisionNameField As String
        
        Private optionIdField As IdentificationType
        
        '''<remarks/>
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdditionalInfo() As String
            Get
                Return Me.additionalInfoField
            End Get
            Set
                Me.additionalInfoField = value
                Me.RaisePropertyChanged("AdditionalInfo")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdjusterId() As String
            Get
                Return Me.adjusterIdField
            End Get
            Set
                Me.adjusterIdField = value
                Me.RaisePropertyChanged("AdjusterId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AgencyId() As String
            Get
                Return Me.agencyIdField
            End Get
            Set
                Me.agencyIdField = value
                Me.RaisePropertyChanged("AgencyId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AgencyName() As String
            Get
                Return Me.agencyNameField
            End Get
            Set
                Me.agencyNameField = value
                Me.RaisePropertyChanged("AgencyName")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AgencyType() As POAgencyTypeEnum
            Get
                ' Returns the stored value even when AgencyTypeSpecified is False. After
                ' deserialization, check the flag before trusting this value, because a missing
                ' element leaves the zero default here.
                Return Me.agencyTypeField
            End Get
            Set
                ' Assigning the enum does not set AgencyTypeSpecified. With AgencyType set and the
                ' flag still False, the next serialization contains no AgencyType element at all.
                Me.agencyTypeField = value
                Me.RaisePropertyChanged("AgencyType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AgencyTypeSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag itself out of the XML. XmlSerializer uses it only to
                ' decide whether AgencyType is emitted.
                Return Me.agencyTypeFieldSpecified
            End Get
            Set
                Me.agencyTypeFieldSpecified = value
                ' This raises its own notification, so a caller that sets both the value and the
                ' flag produces two PropertyChanged events, one per property.
                Me.RaisePropertyChanged("AgencyTypeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ClaimNumber() As String
            Get
                Return Me.claimNumberField
            End Get
            Set
                Me.claimNumberField = value
                Me.RaisePropertyChanged("ClaimNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LossDateTime() As PrecisionDateTime
            Get
                ' Stored as given. The PrecisionDateTime object is shared by reference, and edits
                ' made to it after assignment go unnoticed here.
                Return Me.lossDateTimeField
            End Get
            Set
                Me.lossDateTimeField = value
                Me.RaisePropertyChanged("LossDateTime")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Precinct() As String
            Get
                Return Me.precinctField
            End Get
            Set
                Me.precinctField = value
                Me.RaisePropertyChanged("Precinct")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReportNumber() As String
            Get
                Return Me.reportNumberField
            End Get
            Set
                Me.reportNumberField = value
                Me.RaisePropertyChanged("ReportNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ServiceType() As POServiceTypeEnum
            Get
                Return Me.serviceTypeField
            End Get
            Set
                ' To send a service type, set this value and ServiceTypeSpecified = True. To drop
                ' it later, set the flag to False; the stored enum can stay as it is.
                Me.serviceTypeField = value
                Me.RaisePropertyChanged("ServiceType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ServiceTypeSpecified() As Boolean
            Get
                Return Me.serviceTypeFieldSpecified
            End Get
            Set
                Me.serviceTypeFieldSpecified = value
                ' Setting the flag back to False removes ServiceType from the next request without
                ' firing a ServiceType notification.
                Me.RaisePropertyChanged("ServiceTypeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property SpecialProcessingNote() As String
            Get
                Return Me.specialProcessingNoteField
            End Get
            Set
                Me.specialProcessingNoteField = value
                ' Free-text note with no length or content checks here. Whatever string is
                ' assigned is written verbatim, with XML escaping applied by the serializer.
                Me.RaisePropertyChanged("SpecialProcessingNote")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompanyNumber() As String
            Get
                Return Me.companyNumberField
            End Get
            Set
                Me.companyNumberField = value
                Me.RaisePropertyChanged("CompanyNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property SearchBy() As PoliceOrderSearchBy
            Get
                Return Me.searchByField
            End Get
            Set
                Me.searchByField = value
                ' Replacing SearchBy detaches nothing. Listeners attached to the old
                ' PoliceOrderSearchBy stay subscribed to that old object.
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrderId() As String
            Get
                Return Me.orderIdField
            End Get
            Set
                Me.orderIdField = value
                ' OrderId is an ordinary string element with no link to the Specified flags;
                ' Nothing simply omits it.
                Me.RaisePropertyChanged("OrderId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DivisionName() As String
            Get
                Return Me.divisionNameField
            End Get
            Set
                Me.divisionNameField = value
                Me.RaisePropertyChanged("DivisionName")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OptionId() As IdentificationType
            Get
                Return Me.optionIdField
            End Get
            Set
                Me.optionIdField = value
                ' Assigning the same IdentificationType again still raises OptionId, since no
                ' equality check is made.
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                ' Handlers run on the thread that called the setter, so a UI binding must be fed
                ' from that thread.
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class PoliceOrderSearchBy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Three parallel lists of the same type. Each Nothing list drops its wrapper element, so
        ''' any mix of subjects, vehicles and addresses can be sent.
        ''' </summary>
        Private subjectsField() As IdentificationType
        
        ''' <summary>
        ''' Vehicle entries share IdentificationType with subjects and addresses, so the Vehicle
        ''' item name is the only thing marking them as vehicles in the XML.
        ''' </summary>
        Private vehiclesField() As IdentificationType
        
        Private addressesField() As IdentificationType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=false)>  _
        Public Property Subjects() As IdentificationType()
            Get
                Return Me.subjectsField
            End Get
            Set
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Vehicle", IsNullable:=false)>  _
        Public Property Vehicles() As IdentificationType()
            Get
                ' Like the other arrays, this returns the stored array without copying it. Editing
                ' entries in place bypasses the Vehicles notification.
                Return Me.vehiclesField
            End Get
            Set
                Me.vehiclesField = value
                Me.RaisePropertyChanged("Vehicles")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Address", IsNullable:=false)>  _
        Public Property Addresses() As IdentificationType()
            Get
                ' Addresses serializes as an Addresses wrapper holding one Address element per
                ' non-Nothing entry. For example, an array of three with one Nothing entry writes
                ' two Address elements.
                Return Me.addressesField
            End Get
            Set
                Me.addressesField = value
                Me.RaisePropertyChanged("Addresses")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                ' This is the last step of every setter in the class, so the field already holds
                ' the new value when handlers run.
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InquiryLeadOptimizer
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same Parameters and Parameter layout as the commercial prefill inquiry. An empty array
        ''' writes an empty wrapper, while Nothing writes none.
        ''' </summary>
        Private parametersField() As ParameterType
        
        ''' <summary>
        ''' The property and its type are both named PNC. The field keeps the reference to the
        ''' account and billing pair defined below.
        ''' </summary>
        Private pNCField As PNC
        
        ''' <summary>
        ''' Stored and written as given; no format is enforced here.
        ''' </summary>
        Private carrierAgencyAcctNoField As String
        
        ''' <summary>
        ''' LeadInfo is held as one object reference. Changes made inside it after assignment do not
        ''' raise LeadInfo on this class.
        ''' </summary>
        Private leadInfoField As LeadInfoStruct
        
        Private searchByField As LeadOptimizerSearchBy
        
        Private optionIdField As IdentificationType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Parameter", IsNullable:=false)>  _
        Public Property Parameters() As ParameterType()
            Get
                Return Me.parametersField
            End Get
            Set
                Me.parametersField = value
                Me.RaisePropertyChanged("Parameters")
            End Set
        End Property
        
        '''<remarks/>
        Public Property PNC() As PNC
            Get
                Return Me.pNCField
            End Get
            Set
                Me.pNCField = value
                ' The name passed is PNC, matching the property, so a binding to the PNC property
                ' refreshes when a new PNC object is assigned.
                Me.RaisePropertyChanged("PNC")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CarrierAgencyAcctNo() As String
            Get
                Return Me.carrierAgencyAcctNoField
            End Get
            Set
                Me.carrierAgencyAcctNoField = value
                Me.RaisePropertyChanged("CarrierAgencyAcctNo")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LeadInfo() As LeadInfoStruct
            Get
                Return Me.leadInfoField
            End Get
            Set
                Me.leadInfoField = value
                ' Raised after the reference is stored, so reading LeadInfo inside the handler
                ' returns the new object.
                Me.RaisePropertyChanged("LeadInfo")
            End Set
        End Property
        
        '''<remarks/>
        Public Property SearchBy() As LeadOptimizerSearchBy
            Get
                Return Me.searchByField
            End Get
            Set
                Me.searchByField = value
                ' A new LeadOptimizerSearchBy replaces the old criteria wholesale. No merge
                ' happens, so any subjects, vehicles or policies not on the new object are gone
                ' from the request.
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OptionId() As IdentificationType
            Get
                Return Me.optionIdField
            End Get
            Set
                Me.optionIdField = value
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                ' As in the other classes, the local copy keeps the null check and the invocation
                ' on the same delegate snapshot.
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class PNC
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Account carries Order 0 and SpecialBillingId Order 1, so Account is always written
        ''' first. Any member added to PNC needs its own Order value, or XmlSerializer rejects the
        ''' type.
        ''' </summary>
        Private accountField As String
        
        Private specialBillingIdField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Account() As String
            Get
                Return Me.accountField
            End Get
            Set
                Me.accountField = value
                ' Nothing is an accepted value. It omits the Account element, and SpecialBillingId
                ' is still written if set.
                Me.RaisePropertyChanged("Account")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property SpecialBillingId() As String
            Get
                ' Serialized second because of its Order value, regardless of which property was
                ' assigned first in code.
                Return Me.specialBillingIdField
            End Get
            Set
                Me.specialBillingIdField = value
                Me.RaisePropertyChanged("SpecialBillingId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class LeadOptimizerSearchBy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Subjects is a single LeadOptimizerSearchBySubjects object rather than an array like
        ''' Vehicles and Policies. It therefore has no item attribute and is written as one Subjects
        ''' element shaped by that type.
        ''' </summary>
        Private subjectsField As LeadOptimizerSearchBySubjects
        
        Private vehiclesField() As IdentificationType
        
        ''' <summary>
        ''' Policy entries are IdentificationType values too. The Policy item name is what separates
        ''' them from vehicles in the Policies wrapper.
        ''' </summary>
        Private policiesField() As IdentificationType
        
        '''<remarks/>
        Public Property Subjects() As LeadOptimizerSearchBySubjects
            Get
                Return Me.subjectsField
            End Get
            Set
                Me.subjectsField = value
                ' Raised when the Subjects object is replaced. Edits inside the existing subjects
                ' object notify only that object's listeners.
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Vehicle", IsNullable:=false)>  _
        Public Property Vehicles() As IdentificationType()
            Get
                Return Me.vehiclesField
            End Get
            Set
                Me.vehiclesField = value
                Me.RaisePropertyChanged("Vehicles")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Policy", IsNullable:=false)>  _
        Public Property Policies() As IdentificationType()
            Get
                ' Returns the live Policies array; see the setter for when listeners are told.
                Return Me.policiesField
            End Get
            Set
                Me.policiesField = value
                ' Assigning Nothing clears all policy criteria and still raises Policies, so
                ' listeners can react to the removal.
                Me.RaisePropertyChanged("Policies")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                ' Passes Me and the property name to each handler. A handler that assigns another
                ' property of this object re-enters RaisePropertyChanged while the first
                ' notification is still running.
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
