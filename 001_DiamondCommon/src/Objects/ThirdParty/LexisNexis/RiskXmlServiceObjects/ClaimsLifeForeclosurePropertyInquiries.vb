' Defines XML-serializable request shapes for several risk inquiries: a claims data-fill search by
' subjects and vehicles, a life inquiry, a foreclosure-vacancy inquiry and a property-data
' inquiry. Each inquiry holds a SearchBy object and an OptionId, and some also hold a ServiceType
' string. Each SearchBy wraps a Subjects holder that carries one Subject of IdentificationType.
' Data flows downward only: callers build the tree from the leaves up or in any order, and the
' XmlSerializer walks it, writing every element in the ruleplan namespace. Every setter stores its
' value and then raises PropertyChanged with the property's name, so bound listeners see each
' change and no call order is required.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class ClaimsDataFillSearchBy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the Subjects wrapper. It starts as Nothing, and while it stays Nothing the
        ''' serializer writes no Subjects element, so a search by vehicles alone just leaves this
        ''' unset.
        ''' </summary>
        Private subjectsField As ClaimsDataFillSearchBySubjects
        
        ''' <summary>
        ''' Holds the Vehicles wrapper. It is independent of subjectsField; either, both or neither
        ''' may be set, and the class itself enforces no rule between them.
        ''' </summary>
        Private vehiclesField As ClaimsDataFillSearchByVehicles
        
        '''<remarks/>
        Public Property Subjects() As ClaimsDataFillSearchBySubjects
            Get
                Return Me.subjectsField
            End Get
            Set
                ' The value is stored before the event is raised, so a handler that reads Subjects
                ' back during PropertyChanged gets the new value, not the old one.
                Me.subjectsField = value
                ' The event fires on every assignment, including when the same object or Nothing
                ' is assigned again; listeners must not assume a real change occurred.
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Vehicles() As ClaimsDataFillSearchByVehicles
            Get
                Return Me.vehiclesField
            End Get
            Set
                Me.vehiclesField = value
                Me.RaisePropertyChanged("Vehicles")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners attach here, for example data-binding code. When none are attached, RaiseEvent
        ''' in Visual Basic does nothing, so setters are usable without any subscriber.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The property name is passed as a string literal by each setter, so renaming a property
        ''' without also changing its literal leaves listeners watching a name that never fires.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class ClaimsDataFillSearchBySubjects
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backs Subject, whose element is marked Order 0. Once one serialized member of a class
        ''' has an explicit Order, the XmlSerializer requires all of them to have one, so any member
        ''' added here needs its own value such as 1.
        ''' </summary>
        Private subjectField As IdentificationType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Subject() As IdentificationType
            Get
                Return Me.subjectField
            End Get
            Set
                ' Assigning Nothing removes the Subject element from the output rather than
                ' writing an empty one.
                Me.subjectField = value
                Me.RaisePropertyChanged("Subject")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class ClaimsDataFillSearchByVehicles
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backs Vehicle, which is a single IdentificationType just like a subject's, so the type
        ''' alone does not tell vehicle from person; only the enclosing Vehicles element does.
        ''' </summary>
        Private vehicleField As IdentificationType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Vehicle() As IdentificationType
            Get
                Return Me.vehicleField
            End Get
            Set
                ' Same store-then-notify order as the other setters, so handlers observe the value
                ' already in place.
                Me.vehicleField = value
                Me.RaisePropertyChanged("Vehicle")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InquiryLifeEIR
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the life search criteria. This class sets no element Order on its members, unlike
        ''' its nested LifeEIRSearchBy members, so adding an Order to one member here would force
        ''' adding one to both.
        ''' </summary>
        Private searchByField As LifeEIRSearchBy
        
        ''' <summary>
        ''' Holds the option identifier as an IdentificationType, the same type used for subjects;
        ''' it is serialized as its own OptionId element next to SearchBy.
        ''' </summary>
        Private optionIdField As IdentificationType
        
        '''<remarks/>
        Public Property SearchBy() As LifeEIRSearchBy
            Get
                Return Me.searchByField
            End Get
            Set
                ' Replacing SearchBy swaps the whole subtree; listeners on the old LifeEIRSearchBy
                ' stay attached to that object and are not moved to the new one.
                Me.searchByField = value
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
        
        ''' <summary>
        ''' Each class declares its own event and raiser because they inherit only from Object;
        ''' there is no shared base carrying this plumbing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class LifeEIRSearchBy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Single Subjects wrapper for the life search; left as Nothing, the SearchBy element is
        ''' written with no children.
        ''' </summary>
        Private subjectsField As LifeEIRSearchBySubjects
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Subjects() As LifeEIRSearchBySubjects
            Get
                Return Me.subjectsField
            End Get
            Set
                ' Setting Subjects raises only this object's event; changes made later inside the
                ' wrapper raise on the wrapper, not here.
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class LifeEIRSearchBySubjects
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One subject slot only; the holder is plural in name but stores a single
        ''' IdentificationType, so one request carries one subject.
        ''' </summary>
        Private subjectField As IdentificationType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Subject() As IdentificationType
            Get
                Return Me.subjectField
            End Get
            Set
                ' Nothing is accepted without checks; no validation of the identification happens
                ' at assignment.
                Me.subjectField = value
                Me.RaisePropertyChanged("Subject")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InquiryForeclosureVacancy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Free-form string with no XML attribute mapping here, so it serializes as an element; any
        ''' allowed values are not checked by this class, and Nothing omits the element.
        ''' </summary>
        Private serviceTypeField As String
        
        ''' <summary>
        ''' Holds the foreclosure-vacancy criteria, serialized as the SearchBy element between
        ''' ServiceType and OptionId.
        ''' </summary>
        Private searchByField As ForeclosureVacancySearchBy
        
        ''' <summary>
        ''' Option identifier for this inquiry, with the same IdentificationType shape as the other
        ''' inquiries' OptionId.
        ''' </summary>
        Private optionIdField As IdentificationType
        
        '''<remarks/>
        Public Property ServiceType() As String
            Get
                Return Me.serviceTypeField
            End Get
            Set
                ' Assigning an empty string still writes an empty ServiceType element, unlike
                ' Nothing, which omits it.
                Me.serviceTypeField = value
                Me.RaisePropertyChanged("ServiceType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property SearchBy() As ForeclosureVacancySearchBy
            Get
                Return Me.searchByField
            End Get
            Set
                Me.searchByField = value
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
        
        ''' <summary>
        ''' Raised synchronously on the caller's thread; a handler that throws propagates out of the
        ''' property setter after the field has already changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class ForeclosureVacancySearchBy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Wrapper for the foreclosure-vacancy subjects, marked Order 0 like the other SearchBy
        ''' types.
        ''' </summary>
        Private subjectsField As ForeclosureVacancySearchBySubjects
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Subjects() As ForeclosureVacancySearchBySubjects
            Get
                Return Me.subjectsField
            End Get
            Set
                ' Follows the same assign-then-notify sequence as every other setter in these
                ' classes.
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class ForeclosureVacancySearchBySubjects
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Single subject slot for foreclosure-vacancy searches, structurally identical to the life
        ''' and claims subject holders but a distinct type, so instances are not interchangeable
        ''' between inquiries.
        ''' </summary>
        Private subjectField As IdentificationType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Subject() As IdentificationType
            Get
                Return Me.subjectField
            End Get
            Set
                ' Stores the reference as given; later edits to that IdentificationType are seen
                ' here because it is the same object, but they raise no event on this holder.
                Me.subjectField = value
                Me.RaisePropertyChanged("Subject")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InquiryPropertyDataInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same ServiceType shape as in InquiryForeclosureVacancy; the two are separate fields in
        ''' separate classes and are not linked.
        ''' </summary>
        Private serviceTypeField As String
        
        ''' <summary>
        ''' Holds the property-data criteria of type PropertyDataInfoSearchBy, serialized as the
        ''' SearchBy element.
        ''' </summary>
        Private searchByField As PropertyDataInfoSearchBy
        
        ''' <summary>
        ''' Option identifier for the property-data inquiry; leaving it Nothing drops the OptionId
        ''' element from the request.
        ''' </summary>
        Private optionIdField As IdentificationType
        
        '''<remarks/>
        Public Property ServiceType() As String
            Get
                Return Me.serviceTypeField
            End Get
            Set
                ' Notification follows assignment, so a listener that reformats ServiceType can
                ' read the value just set.
                Me.serviceTypeField = value
                Me.RaisePropertyChanged("ServiceType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property SearchBy() As PropertyDataInfoSearchBy
            Get
                Return Me.searchByField
            End Get
            Set
                Me.searchByField = value
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OptionId() As IdentificationType
            Get
                Return Me.optionIdField
            End Get
            Set
                ' The last setter in the file follows the same pattern: store, then raise with the
                ' literal OptionId.
                Me.optionIdField = value
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property
        
        ''' <summary>
        ''' Implements INotifyPropertyChanged so this inquiry can be bound directly by UI or other
        ''' observers of the request.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Sends Me as the sender, so one handler shared across several inquiry objects can
            ' tell which instance changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
