Option Strict On
Option Explicit On


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <  _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
   Global.System.SerializableAttribute(),  _
   Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
   Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
   Global.System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InsPropertyInfoResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Result of the property information report. The XML element names follow the property
        ''' names in the ruleplan namespace.
        ''' </summary>
        Private reportByField As PropertyInformationReportBy

        ''' <summary>
        ''' This field is written as a child element only when it is set: an object reference left
        ''' as Nothing is left out of the serialized XML, not written as an empty element.
        ''' </summary>
        Private reportField As PropertyInformationReport

        Private transactionDetailsExField As TransactionDetailsEx

        ''' <summary>
        ''' The getter returns the stored instance itself, so edits made through it change this
        ''' result in place without raising PropertyChanged here.
        ''' </summary>
        Public Property ReportBy() As PropertyInformationReportBy
            Get
                Return Me.reportByField
            End Get
            Set(value As PropertyInformationReportBy)
                Me.reportByField = value
                ' The string passed must match the property name exactly, because listeners
                ' compare it against property names; renaming the property means changing this
                ' literal too.
                Me.RaisePropertyChanged("ReportBy")
            End Set
        End Property

        Public Property Report() As PropertyInformationReport
            Get
                Return Me.reportField
            End Get
            Set(value As PropertyInformationReport)
                Me.reportField = value
                ' Assigning the same instance again still raises the event, since no comparison
                ' with the old value is made before notifying.
                Me.RaisePropertyChanged("Report")
            End Set
        End Property

        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                Return Me.transactionDetailsExField
            End Get
            Set(value As TransactionDetailsEx)
                Me.transactionDetailsExField = value
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property

        ''' <summary>
        ''' VB backs this event with a hidden PropertyChangedEvent delegate field, which
        ''' RaisePropertyChanged reads; it stays Nothing until the first handler is added.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Setters raise PropertyChanged on every assignment. The handler list is copied to a local
        ''' first, so a listener detaching on another thread cannot cause a NullReferenceException.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As [String])
            Dim propertyChanged__1 As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If propertyChanged__1 IsNot Nothing Then
                ' Handlers run synchronously on the caller's thread, so the setter that called
                ' this does not return until every listener has finished.
                propertyChanged__1(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <  _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
   Global.System.SerializableAttribute(),  _
   Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
   Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
   Global.System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class PropertyInformationReportBy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' No code here ties NameID to Name, or AddressID to AddressInfo; each is stored, notified
        ''' and serialized on its own, so callers must set both members of a pair themselves.
        ''' </summary>
        Private nameField As Name

        ''' <summary>
        ''' A String left as Nothing is omitted from the XML, while an empty string is written as an
        ''' empty element. The receiver therefore sees two different inputs, and the two are not
        ''' interchangeable.
        ''' </summary>
        Private nameIDField As String

        Private addressInfoField As AddressType

        Private addressIDField As String

        Private policyNumberField As String

        Private quoteBackField As String

        ''' <summary>
        ''' The same omission rule applies here: a Nothing PropertyAttributes produces no element at
        ''' all.
        ''' </summary>
        Private propertyAttributesField As PropertyAttributes

        ''' <summary>
        ''' An array of Nothing leaves the whole PropertyCharacteristics wrapper element out of the
        ''' XML.
        ''' </summary>
        Private propertyCharacteristicsField() As InquiryCharacteristic

        ''' <summary>
        ''' Nothing here also drops the PropertyDescriptionSet wrapper. An empty array writes the
        ''' wrapper with no children, so a zero-length array and Nothing serialize differently.
        ''' </summary>
        Private propertyDescriptionSetField() As PropertyDescription

        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set(value As Name)
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        Public Property NameID() As String
            Get
                Return Me.nameIDField
            End Get
            Set(value As String)
                Me.nameIDField = value
                Me.RaisePropertyChanged("NameID")
            End Set
        End Property

        Public Property AddressInfo() As AddressType
            Get
                Return Me.addressInfoField
            End Get
            Set(value As AddressType)
                Me.addressInfoField = value
                Me.RaisePropertyChanged("AddressInfo")
            End Set
        End Property

        Public Property AddressID() As String
            Get
                Return Me.addressIDField
            End Get
            Set(value As String)
                Me.addressIDField = value
                Me.RaisePropertyChanged("AddressID")
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set(value As String)
                Me.policyNumberField = value
                Me.RaisePropertyChanged("PolicyNumber")
            End Set
        End Property

        Public Property QuoteBack() As String
            Get
                Return Me.quoteBackField
            End Get
            Set(value As String)
                Me.quoteBackField = value
                Me.RaisePropertyChanged("QuoteBack")
            End Set
        End Property

        Public Property PropertyAttributes() As PropertyAttributes
            Get
                Return Me.propertyAttributesField
            End Get
            Set(value As PropertyAttributes)
                Me.propertyAttributesField = value
                Me.RaisePropertyChanged("PropertyAttributes")
            End Set
        End Property

        ''' <summary>
        ''' Each entry is written as a PropertyCharacteristic element inside the
        ''' PropertyCharacteristics wrapper. With IsNullable False, Nothing entries are skipped
        ''' rather than written as nil, so the count read back can be lower than the count written.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("PropertyCharacteristic", IsNullable:=False)>
        Public Property PropertyCharacteristics() As InquiryCharacteristic()
            Get
                Return Me.propertyCharacteristicsField
            End Get
            Set(value As InquiryCharacteristic())
                ' The array reference is stored as given, not copied. Replacing an entry inside it
                ' later raises no PropertyChanged, so assign a new array to notify listeners. For
                ' example, setting index 0 of a three-entry array goes unnoticed, while assigning
                ' a new three-entry array raises the event once.
                Me.propertyCharacteristicsField = value
                Me.RaisePropertyChanged("PropertyCharacteristics")
            End Set
        End Property

        ''' <summary>
        ''' With no name given, each entry takes its element name from the PropertyDescription type.
        ''' Nothing entries are skipped, as with PropertyCharacteristics.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>
        Public Property PropertyDescriptionSet() As PropertyDescription()
            Get
                Return Me.propertyDescriptionSetField
            End Get
            Set(value As PropertyDescription())
                ' As with PropertyCharacteristics, this raises the event for the array as a whole;
                ' listeners get no hint of which entries differ.
                Me.propertyDescriptionSetField = value
                Me.RaisePropertyChanged("PropertyDescriptionSet")
            End Set
        End Property

        ''' <summary>
        ''' This event is separate from the one on InsPropertyInfoResult. Subscribing to the parent
        ''' result does not report changes made inside this object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Each class keeps its own copy of this helper and its own handler list. A change to a
        ''' nested PropertyInformationReportBy does not propagate upward, so listeners that need it
        ''' must subscribe to the nested instance directly.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As [String])
            Dim propertyChanged__1 As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If propertyChanged__1 IsNot Nothing Then
                ' The event args carry only the property name, not the old or new value, so
                ' listeners must read the property back to learn its current state.
                propertyChanged__1(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
