' These classes define the request shapes that XmlSerializer writes under one target namespace for
' four kinds of inquiry: business owner, driver, tobacco and vehicle history. Each driver or
' tobacco inquiry holds a search-by object, which holds a subjects wrapper, which holds a single
' IdentificationType subject. Vehicle history instead carries an array of IdentificationType
' items. Every class keeps its values in private fields and raises PropertyChanged from its
' setters, so a bound UI or observer sees each assignment. The classes share no state, and a
' caller can fill the properties in any order before serializing.
Imports Diamond.Common.Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    '''<remarks/>
    <Global.System.SerializableAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class BusinessOwnerAttractSearchBy
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds the only child element; while it is Nothing, XmlSerializer writes no Subjects
        ''' element for this search.
        ''' </summary>
        Private subjectsField As BusinessOwnerAttractSearchBySubjects

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Subjects() As BusinessOwnerAttractSearchBySubjects
            Get
                ' The getter has no side effects and does no lazy creation, so callers must build
                ' the Subjects object before setting Subject on it.
                Return Me.subjectsField
            End Get
            Set(value As BusinessOwnerAttractSearchBySubjects)
                Me.subjectsField = value
                ' The event fires after the field is assigned, so a handler that reads the
                ' property gets the new value. Nothing compares old and new values, so setting the
                ' same object again still raises the event.
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        ''' <summary>
        ''' Marks the event as the INotifyPropertyChanged member, so binding code that knows only
        ''' the interface can subscribe to it.
        ''' </summary>
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setting a property outside
            ' any binding costs only this allocation. The name passed in must match the property
            ' name exactly, because listeners compare it as a string.
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <Global.System.SerializableAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),
     Global.System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class BusinessOwnerAttractSearchBySubjects
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds one subject only; this type has no collection, so a second identity would need a
        ''' second request.
        ''' </summary>
        Private subjectField As IdentificationType

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Subject() As IdentificationType
            Get
                Return Me.subjectField
            End Get
            Set(value As IdentificationType)
                Me.subjectField = value
                ' The literal "Subject" is not checked against the property, so renaming the
                ' property also means editing this string.
                Me.RaisePropertyChanged("Subject")
            End Set
        End Property

        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <Global.System.SerializableAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),
     Global.System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InquiryDriver
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This property has no Order attribute, and neither does OptionId, so the element order
        ''' comes from declaration order: SearchBy first, then OptionId.
        ''' </summary>
        Private searchByField As CommercialDriverAttractSearchBy

        ''' <summary>
        ''' Serialized as an OptionId element beside SearchBy inside the anonymous inquiry type.
        ''' </summary>
        Private optionIdField As IdentificationType

        '''<remarks/>
        Public Property SearchBy() As CommercialDriverAttractSearchBy
            Get
                Return Me.searchByField
            End Get
            Set(value As CommercialDriverAttractSearchBy)
                Me.searchByField = value
                ' Replacing the search-by object swaps the whole subtree; handlers attached to the
                ' old CommercialDriverAttractSearchBy stay attached to that old instance.
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        '''<remarks/>
        Public Property OptionId() As IdentificationType
            Get
                ' Returns the stored reference, so changes made through it are not announced by
                ' this class's event.
                Return Me.optionIdField
            End Get
            Set(value As IdentificationType)
                Me.optionIdField = value
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property

        ''' <summary>
        ''' Each class declares its own event, so a listener must subscribe to each nested object
        ''' whose changes it wants to see.
        ''' </summary>
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <Global.System.SerializableAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),
     Global.System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CommercialDriverAttractSearchBySubjects
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Same shape as the business-owner subjects wrapper. The types are kept apart so each
        ''' search can keep its own XML type in the target namespace.
        ''' </summary>
        Private subjectField As IdentificationType

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Subject() As IdentificationType
            Get
                ' Reads the stored identity directly; the value is Nothing until a caller assigns
                ' it.
                Return Me.subjectField
            End Get
            Set(value As IdentificationType)
                Me.subjectField = value
                Me.RaisePropertyChanged("Subject")
            End Set
        End Property

        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each call creates a new event-args object carrying the property name, here
            ' "Subject".
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <Global.System.SerializableAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CommercialDriverAttractSearchBy
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Because AnonymousType is not set on this class, it is exposed as a named schema type.
        ''' The wrapper it points to is anonymous and is written inline under the Subjects element.
        ''' </summary>
        Private subjectsField As CommercialDriverAttractSearchBySubjects

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Subjects() As CommercialDriverAttractSearchBySubjects
            Get
                Return Me.subjectsField
            End Get
            Set(value As CommercialDriverAttractSearchBySubjects)
                Me.subjectsField = value
                ' Listeners on InquiryDriver are not told when this nested property changes; the
                ' event goes only to this object's subscribers.
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <Global.System.SerializableAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),
     Global.System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InquiryTobacco
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Mirrors InquiryDriver: one search-by object and one option id, with no Order attributes,
        ''' so declaration order decides the XML order.
        ''' </summary>
        Private searchByField As TobaccoSearchBy

        ''' <summary>
        ''' For example, with both properties set the inquiry is written as SearchBy followed by
        ''' OptionId. If only OptionId is set, just that element appears.
        ''' </summary>
        Private optionIdField As IdentificationType

        '''<remarks/>
        Public Property SearchBy() As TobaccoSearchBy
            Get
                Return Me.searchByField
            End Get
            Set(value As TobaccoSearchBy)
                Me.searchByField = value
                ' Same notify-after-assign pattern as the other setters, with no check for null or
                ' equal values.
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        '''<remarks/>
        Public Property OptionId() As IdentificationType
            Get
                ' Returns the stored reference, or Nothing if OptionId was never set.
                Return Me.optionIdField
            End Get
            Set(value As IdentificationType)
                Me.optionIdField = value
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property

        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Passes Me as the sender so a handler shared by several objects can tell which one
            ' changed.
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <Global.System.SerializableAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),
     Global.System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class TobaccoSearchBySubjects
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Single IdentificationType, serialized as the Subject element at position 0 inside the
        ''' anonymous subjects wrapper.
        ''' </summary>
        Private subjectField As IdentificationType

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Subject() As IdentificationType
            Get
                Return Me.subjectField
            End Get
            Set(value As IdentificationType)
                Me.subjectField = value
                Me.RaisePropertyChanged("Subject")
            End Set
        End Property

        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <Global.System.SerializableAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class TobaccoSearchBy
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Order:=0 on the only member puts Subjects first in the sequence, which matches what
        ''' declaration order alone would give.
        ''' </summary>
        Private subjectsField As TobaccoSearchBySubjects

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Subjects() As TobaccoSearchBySubjects
            Get
                ' Returns the wrapper reference; code that builds a request fills that object
                ' after creating it here or sets a new one.
                Return Me.subjectsField
            End Get
            Set(value As TobaccoSearchBySubjects)
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <Global.System.SerializableAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),
     Global.System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InquiryVehicleHistory
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Vehicle-history inquiries have no OptionId, so this search-by object is the only content
        ''' of the inquiry element.
        ''' </summary>
        Private searchByField As VehicleHistorySearchBy

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property SearchBy() As VehicleHistorySearchBy
            Get
                Return Me.searchByField
            End Get
            Set(value As VehicleHistorySearchBy)
                Me.searchByField = value
                ' The value is stored even when it is Nothing; serialization then leaves out the
                ' SearchBy element.
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <Global.System.SerializableAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class VehicleHistorySearchBy
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The array is stored by reference, so later changes to its items bypass the setter and
        ''' raise no event.
        ''' </summary>
        Private vehiclesField() As IdentificationType

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlArrayAttribute(Order:=0),
         Global.System.Xml.Serialization.XmlArrayItemAttribute("Vehicle", IsNullable:=False)>
        Public Property Vehicles() As IdentificationType()
            Get
                ' Returns the same array instance that was stored, not a copy, so callers can
                ' change its items in place.
                Return Me.vehiclesField
            End Get
            Set(value As IdentificationType())
                Me.vehiclesField = value
                ' Fires only when the whole array is replaced. To have listeners see a new
                ' vehicle, assign a new, larger array rather than editing items in place.
                Me.RaisePropertyChanged("Vehicles")
            End Set
        End Property

        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same event pattern as the other classes; the name "Vehicles" must stay in step with
            ' the property name.
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
