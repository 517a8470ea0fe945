' Defines the data classes that XmlSerializer writes to and reads from the XML elements of an
' insurance rules request, all in one shared XML namespace. Each class keeps its values in private
' fields behind properties. Each setter stores the value and then raises PropertyChanged with the
' property's name, so bound views or listeners see every assignment. The classes nest by
' reference: an inquiry holds a SearchBy object, which holds a Subjects wrapper or an array, which
' in turn holds IdentificationType values. The Order, XmlElement and XmlArray attributes fix how
' those values are laid out as elements.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class LeadOptimizerSearchBySubjects
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Written as the first child element (Order 0); when it is Nothing the element is left out
        ''' of the output rather than written empty.
        ''' </summary>
        Private primarySubjectField As IdentificationType

        ''' <summary>
        ''' Backing array for AdditionalSubject; it stays Nothing until a caller assigns one,
        ''' because nothing in this class creates it.
        ''' </summary>
        Private additionalSubjectField() As IdentificationType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property PrimarySubject() As IdentificationType
            Get
                Return Me.primarySubjectField
            End Get
            Set(value As IdentificationType)
                ' The field is assigned before the event fires, so a handler that reads
                ' PrimarySubject already sees the new value.
                Me.primarySubjectField = value
                ' Fires on every assignment, even when the same value is set again; the string
                ' must match the property name exactly, because listeners compare by this text.
                Me.RaisePropertyChanged("PrimarySubject")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("AdditionalSubject", Order:=1)> _
        Public Property AdditionalSubject() As IdentificationType()
            Get
                ' XmlElementAttribute on an array flattens it: each item becomes its own
                ' AdditionalSubject element after PrimarySubject, with no wrapping element. A
                ' Nothing or empty array writes no elements at all.
                Return Me.additionalSubjectField
            End Get
            Set(value As IdentificationType())
                Me.additionalSubjectField = value
                ' Replacing the whole array raises the event, but changing one item inside the
                ' existing array does not.
                Me.RaisePropertyChanged("AdditionalSubject")
            End Set
        End Property

        ''' <summary>
        ''' Raised only through RaisePropertyChanged, which both setters in this class call.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so a derived class can report its own changes through the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' In Visual Basic, RaiseEvent does nothing when no handler is attached, so no null
            ' check is needed here; the sender is this instance.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class InquiryInsurView
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Neither property in this class sets Order. XmlSerializer rejects a type where some
        ''' members set Order and others do not, so giving one of them an Order means giving one to
        ''' both.
        ''' </summary>
        Private searchByField As InsurViewSearchBy

        ''' <summary>
        ''' With no attribute on OptionId, its element name defaults to the property name.
        ''' </summary>
        Private optionIdField As IdentificationType

        '''<remarks/>
        Public Property SearchBy() As InsurViewSearchBy
            Get
                Return Me.searchByField
            End Get
            Set(value As InsurViewSearchBy)
                Me.searchByField = value
                ' Listeners get the name SearchBy after the field holds the new object; a later
                ' change inside that object is reported only by that object's own event.
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        '''<remarks/>
        Public Property OptionId() As IdentificationType
            Get
                Return Me.optionIdField
            End Get
            Set(value As IdentificationType)
                Me.optionIdField = value
                ' The event text must be kept in step if the property is renamed, because nothing
                ' checks it against the property.
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same pattern as the other classes: builds a fresh PropertyChangedEventArgs for each
            ' call and passes this instance as the sender.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class InsurViewSearchBy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Unlike the anonymous classes in this file, this class's XmlType attribute is not marked
        ''' anonymous, so it maps to a named XML type. Subjects is its only child element.
        ''' </summary>
        Private subjectsField As InsurViewSearchBySubjects

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Subjects() As InsurViewSearchBySubjects
            Get
                Return Me.subjectsField
            End Get
            Set(value As InsurViewSearchBySubjects)
                Me.subjectsField = value
                ' Raised after the store, so a handler reading Subjects gets the wrapper object
                ' just assigned.
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class InsurViewSearchBySubjects
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Single subject held by the Subjects wrapper; it is written as a Subject element at Order
        ''' 0 and is omitted when Nothing.
        ''' </summary>
        Private subjectField As IdentificationType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Subject() As IdentificationType
            Get
                Return Me.subjectField
            End Get
            Set(value As IdentificationType)
                Me.subjectField = value
                ' Reports only the swap of the Subject reference, not edits made inside the
                ' IdentificationType it points to.
                Me.RaisePropertyChanged("Subject")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class InquiryLocationRiskFactors
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Only child of this inquiry; it is serialized at Order 0 as a SearchBy element holding
        ''' the business list.
        ''' </summary>
        Private searchByField As InquiryLocationRiskFactorsSearchBy

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property SearchBy() As InquiryLocationRiskFactorsSearchBy
            Get
                Return Me.searchByField
            End Get
            Set(value As InquiryLocationRiskFactorsSearchBy)
                Me.searchByField = value
                ' Fires after the new search criteria are stored, whether or not they differ from
                ' the old ones.
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class InquiryLocationRiskFactorsSearchBy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' XmlArrayAttribute gives a wrapping Businesses element with one Business child per item.
        ''' Because IsNullable is False, Nothing entries are skipped instead of being written as nil
        ''' elements. For example, an array of three with the middle entry Nothing yields a
        ''' Businesses element with two Business children. A Nothing array omits the wrapper
        ''' entirely.
        ''' </summary>
        Private businessesField() As IdentificationType

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0), _
         System.Xml.Serialization.XmlArrayItemAttribute("Business", IsNullable:=False)> _
        Public Property Businesses() As IdentificationType()
            Get
                Return Me.businessesField
            End Get
            Set(value As IdentificationType())
                Me.businessesField = value
                ' Assigning a new array raises this event, but writing into an index of the
                ' current array does not.
                Me.RaisePropertyChanged("Businesses")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class InquiryAutoDataPrefill
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Serialized as a wrapping Parameters element, named after the property, with one
        ''' Parameter child per item. Nothing items are skipped because IsNullable is False.
        ''' </summary>
        Private parametersField() As ParameterType

        ''' <summary>
        ''' Like Parameters, this member has no Order, so the rule that Order must be set on all
        ''' members or on none still applies to both.
        ''' </summary>
        Private searchByField As InquiryAutoDataPrefillSearchBy

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Parameter", IsNullable:=False)> _
        Public Property Parameters() As ParameterType()
            Get
                Return Me.parametersField
            End Get
            Set(value As ParameterType())
                Me.parametersField = value
                ' The whole array reference changes here; callers that add parameters must assign
                ' a new array for listeners to hear about it.
                Me.RaisePropertyChanged("Parameters")
            End Set
        End Property

        '''<remarks/>
        Public Property SearchBy() As InquiryAutoDataPrefillSearchBy
            Get
                Return Me.searchByField
            End Get
            Set(value As InquiryAutoDataPrefillSearchBy)
                Me.searchByField = value
                ' Stored before raising, so a handler sees the new search criteria at once.
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class InquiryAutoDataPrefillSearchBy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Wrapper holding the subject of this prefill search, written at Order 0 as a Subjects
        ''' element.
        ''' </summary>
        Private subjectsField As InquiryAutoDataPrefillSearchBySubjects

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Subjects() As InquiryAutoDataPrefillSearchBySubjects
            Get
                Return Me.subjectsField
            End Get
            Set(value As InquiryAutoDataPrefillSearchBySubjects)
                Me.subjectsField = value
                ' Event name matches the property, which listeners rely on when they filter by
                ' name.
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class InquiryAutoDataPrefillSearchBySubjects
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Single subject inside the Subjects wrapper; it is omitted from the XML when Nothing.
        ''' </summary>
        Private subjectField As IdentificationType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Subject() As IdentificationType
            Get
                Return Me.subjectField
            End Get
            Set(value As IdentificationType)
                Me.subjectField = value
                ' Raised on every set, including when Nothing is assigned to clear the subject.
                Me.RaisePropertyChanged("Subject")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class InquiryOwner
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds a BusinessOwnerAttractSearchBy rather than a search-by class named after this
        ''' inquiry, so the SearchBy element carries that type's content.
        ''' </summary>
        Private searchByField As BusinessOwnerAttractSearchBy

        ''' <summary>
        ''' Like InquiryInsurView, this class pairs SearchBy with OptionId and sets no Order on
        ''' either property; element names default to the property names.
        ''' </summary>
        Private optionIdField As IdentificationType

        '''<remarks/>
        Public Property SearchBy() As BusinessOwnerAttractSearchBy
            Get
                Return Me.searchByField
            End Get
            Set(value As BusinessOwnerAttractSearchBy)
                Me.searchByField = value
                ' Raised after the store, on every assignment.
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        '''<remarks/>
        Public Property OptionId() As IdentificationType
            Get
                Return Me.optionIdField
            End Get
            Set(value As IdentificationType)
                Me.optionIdField = value
                ' If OptionId is renamed, this text must be changed with it, or listeners watching
                ' for OptionId stop matching.
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Passing this instance as the sender lets one handler serve several inquiry objects
            ' and tell them apart.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
