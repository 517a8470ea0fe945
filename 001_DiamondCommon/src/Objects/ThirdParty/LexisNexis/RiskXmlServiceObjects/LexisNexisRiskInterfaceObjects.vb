' Holds the option settings for requests to an insurance risk XML service. Each class carries the
' settings for one report product, and XmlSerializer writes it under the XML namespace set on that
' type. Plain properties become child elements named after the property, and each option id
' property becomes an XML attribute typed as xs:ID. Every setter stores the value first and then
' raises PropertyChanged, so a listener that reads the property sees the new value. Value-typed
' settings are paired with a Specified flag that decides whether the element is written at all, so
' callers must set both.
Imports System.Xml.Serialization
#Disable Warning BC42016
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' Options for the police order report: three string settings written as child elements and one
    ''' id written as an attribute. A string left as Nothing is left out of the XML rather than
    ''' written as an empty element, so an unset ReportUsage simply does not appear.
    ''' DebuggerStepThrough makes the debugger step over these accessors instead of stopping inside
    ''' them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PoliceOrderOptions
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing field for ReportCode only. It holds Nothing until it is assigned or filled in by
        ''' deserialization.
        ''' </summary>
        Private reportCodeField As String

        Private reportTypeField As String

        Private reportUsageField As String

        Private policeOrderOptionIdField As String

        ''' <summary>
        ''' Assigning the property raises PropertyChanged every time, even when the new value equals
        ''' the old one. Listeners must therefore tolerate repeated notifications for an unchanged
        ''' value.
        ''' </summary>
        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property

        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property

        ''' <summary>
        ''' Serialized as an attribute whose schema type is xs:ID. XML Schema requires such a value
        ''' to be a valid NCName and unique within the whole document. Two option objects in one
        ''' request with the same id break that rule, and a value starting with a digit, such as
        ''' "1A", is not an NCName.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>
        Public Property PoliceOrderOptionId() As String
            Get
                Return Me.policeOrderOptionIdField
            End Get
            Set
                Me.policeOrderOptionIdField = value
                Me.RaisePropertyChanged("PoliceOrderOptionId")
            End Set
        End Property

        ''' <summary>
        ''' Listeners get the property name as a literal string from each setter. Renaming a
        ''' property without changing that string leaves listeners waiting for the old name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so a subclass can raise notifications for its own properties. VB's RaiseEvent
        ''' does nothing when no handler is attached, so a newly built object with no subscribers
        ''' needs no null check.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Same layout and serialization rules as PoliceOrderOptions. The one difference is the id
    ''' property, so the XML attribute is named LDOOptionId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class LeadOptimizerOptions
        Implements System.ComponentModel.INotifyPropertyChanged

        Private reportCodeField As String

        Private reportTypeField As String

        Private reportUsageField As String

        ''' <summary>
        ''' Backing field for LDOOptionId. It stays Nothing until set, and then no attribute is
        ''' written.
        ''' </summary>
        Private lDOOptionIdField As String

        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property

        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property

        ''' <summary>
        ''' xs:ID attribute with the same uniqueness and NCName rules as every other option id in
        ''' this namespace. Because all of these ids share one document, they must differ across the
        ''' option types too, not only within LeadOptimizerOptions.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>
        Public Property LDOOptionId() As String
            Get
                Return Me.lDOOptionIdField
            End Get
            Set
                Me.lDOOptionIdField = value
                Me.RaisePropertyChanged("LDOOptionId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Same three report settings plus an id. Here the id is written as the LRFOptionId attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class LocationRiskFactorsOptions
        Implements System.ComponentModel.INotifyPropertyChanged

        Private reportCodeField As String

        Private reportTypeField As String

        Private reportUsageField As String

        ''' <summary>
        ''' Backing field for LRFOptionId, read and written only through the property below.
        ''' </summary>
        Private lRFOptionIdField As String

        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property

        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property

        ''' <summary>
        ''' Written as an attribute rather than an element because of XmlAttribute. If it is left
        ''' Nothing, the attribute is omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>
        Public Property LRFOptionId() As String
            Get
                Return Me.lRFOptionIdField
            End Get
            Set
                Me.lRFOptionIdField = value
                Me.RaisePropertyChanged("LRFOptionId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


    ''' <summary>
    ''' The only type here with a Boolean setting. Attributes and PolicyRatingState are value types
    ''' that can never be Nothing, so their presence in the XML is tracked by separate Specified
    ''' flags instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsurViewOptions
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Defaults to False. Without the matching flag, that default could not be told apart from
        ''' an explicit False.
        ''' </summary>
        Private attributesField As Boolean

        ''' <summary>
        ''' Presence flag for Attributes. It defaults to False, so a new object writes no Attributes
        ''' element.
        ''' </summary>
        Private attributesFieldSpecified As Boolean

        Private policyRatingStateField As StateEnum

        Private policyRatingStateFieldSpecified As Boolean

        Private insvOptionIdField As String

        ''' <summary>
        ''' Written only when AttributesSpecified is True. For example, Attributes = False with
        ''' AttributesSpecified = True writes an Attributes element containing false, while
        ''' Attributes = True with the flag still False writes nothing.
        ''' </summary>
        Public Property Attributes() As Boolean
            Get
                Return Me.attributesField
            End Get
            Set
                Me.attributesField = value
                Me.RaisePropertyChanged("Attributes")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML itself. XmlSerializer finds it by the
        ''' PropertyNameSpecified pattern when writing, and sets it to True when it reads a document
        ''' that contains the element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property AttributesSpecified() As Boolean
            Get
                Return Me.attributesFieldSpecified
            End Get
            Set
                Me.attributesFieldSpecified = value
                Me.RaisePropertyChanged("AttributesSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Holds StateEnum's default value until set. That default is written only once
        ''' PolicyRatingStateSpecified is True, so setting this property alone has no effect on the
        ''' request.
        ''' </summary>
        Public Property PolicyRatingState() As StateEnum
            Get
                Return Me.policyRatingStateField
            End Get
            Set
                Me.policyRatingStateField = value
                Me.RaisePropertyChanged("PolicyRatingState")
            End Set
        End Property

        ''' <summary>
        ''' Must be set to True alongside PolicyRatingState. Setting the flag does not itself raise
        ''' a notification for PolicyRatingState; only its own name is reported.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property PolicyRatingStateSpecified() As Boolean
            Get
                Return Me.policyRatingStateFieldSpecified
            End Get
            Set
                Me.policyRatingStateFieldSpecified = value
                Me.RaisePropertyChanged("PolicyRatingStateSpecified")
            End Set
        End Property

        ''' <summary>
        ''' InsvOptionId is written as an attribute on the InsurViewOptions element and follows the
        ''' same xs:ID rules.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>
        Public Property InsvOptionId() As String
            Get
                Return Me.insvOptionIdField
            End Get
            Set
                Me.insvOptionIdField = value
                Me.RaisePropertyChanged("InsvOptionId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


    ''' <summary>
    ''' Same shape as PoliceOrderOptions. The three report strings are elements and ADPOptionId is
    ''' the attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class AutoDataPrefillOptions
        Implements System.ComponentModel.INotifyPropertyChanged

        Private reportCodeField As String

        Private reportTypeField As String

        Private reportUsageField As String

        ''' <summary>
        ''' Backing field for ADPOptionId.
        ''' </summary>
        Private aDPOptionIdField As String

        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property

        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property

        ''' <summary>
        ''' As with the other ids, it must be unique across the whole request document and be a
        ''' valid NCName.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>
        Public Property ADPOptionId() As String
            Get
                Return Me.aDPOptionIdField
            End Get
            Set
                Me.aDPOptionIdField = value
                Me.RaisePropertyChanged("ADPOptionId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


    ''' <summary>
    ''' One string setting, Model, plus an optional rating state tracked by a Specified flag and an
    ''' id attribute. There are no report code, type or usage elements in this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class BusinessOwnerAttractOptions
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing field for Model. It stays Nothing until set, and in that case no Model element
        ''' is written.
        ''' </summary>
        Private modelField As String

        Private policyRatingStateField As StateEnum

        Private policyRatingStateFieldSpecified As Boolean

        Private bOAOptionIdField As String

        ''' <summary>
        ''' Written as a child element named Model. Setting it to Nothing removes the element from
        ''' the next serialization rather than writing it empty.
        ''' </summary>
        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set
                Me.modelField = value
                Me.RaisePropertyChanged("Model")
            End Set
        End Property

        ''' <summary>
        ''' Value type with no Nothing state, so PolicyRatingStateSpecified alone decides whether it
        ''' is written.
        ''' </summary>
        Public Property PolicyRatingState() As StateEnum
            Get
                Return Me.policyRatingStateField
            End Get
            Set
                Me.policyRatingStateField = value
                Me.RaisePropertyChanged("PolicyRatingState")
            End Set
        End Property

        ''' <summary>
        ''' Defaults to False. When XmlSerializer reads a document that contains PolicyRatingState,
        ''' it sets this flag to True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property PolicyRatingStateSpecified() As Boolean
            Get
                Return Me.policyRatingStateFieldSpecified
            End Get
            Set
                Me.policyRatingStateFieldSpecified = value
                Me.RaisePropertyChanged("PolicyRatingStateSpecified")
            End Set
        End Property

        ''' <summary>
        ''' BOAOptionId becomes the attribute on this element and shares the document-wide xs:ID
        ''' uniqueness rule.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>
        Public Property BOAOptionId() As String
            Get
                Return Me.bOAOptionIdField
            End Get
            Set
                Me.bOAOptionIdField = value
                Me.RaisePropertyChanged("BOAOptionId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


    ''' <summary>
    ''' Same fields and rules as BusinessOwnerAttractOptions. Only the id attribute name,
    ''' CDAOptionId, differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class CommercialDriverAttractOptions
        Implements System.ComponentModel.INotifyPropertyChanged

        Private modelField As String

        Private policyRatingStateField As StateEnum

        ''' <summary>
        ''' Presence flag for the rating state. It starts False, so the state is omitted unless a
        ''' caller sets this flag.
        ''' </summary>
        Private policyRatingStateFieldSpecified As Boolean

        Private cDAOptionIdField As String

        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set
                Me.modelField = value
                Me.RaisePropertyChanged("Model")
            End Set
        End Property

        ''' <summary>
        ''' The value is kept even while the flag is False. Turning the flag on later sends whatever
        ''' was stored last.
        ''' </summary>
        Public Property PolicyRatingState() As StateEnum
            Get
                Return Me.policyRatingStateField
            End Get
            Set
                Me.policyRatingStateField = value
                Me.RaisePropertyChanged("PolicyRatingState")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property PolicyRatingStateSpecified() As Boolean
            Get
                Return Me.policyRatingStateFieldSpecified
            End Get
            Set
                Me.policyRatingStateFieldSpecified = value
                Me.RaisePropertyChanged("PolicyRatingStateSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Written as the CDAOptionId attribute, under the same xs:ID constraints as the other
        ''' option ids.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>
        Public Property CDAOptionId() As String
            Get
                Return Me.cDAOptionIdField
            End Get
            Set
                Me.cDAOptionIdField = value
                Me.RaisePropertyChanged("CDAOptionId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


    ''' <summary>
    ''' Holds nothing but an id. It serializes as an empty element whose only content is the
    ''' TobaccoOptionId attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class TobaccoOptions
        Implements System.ComponentModel.INotifyPropertyChanged

        Private tobaccoOptionIdField As String

        ''' <summary>
        ''' If this is left Nothing, the element is written with no attributes and no children at
        ''' all.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>
        Public Property TobaccoOptionId() As String
            Get
                Return Me.tobaccoOptionIdField
            End Get
            Set
                Me.tobaccoOptionIdField = value
                Me.RaisePropertyChanged("TobaccoOptionId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


    ''' <summary>
    ''' Same three report strings and id attribute as the other report option types. The id is named
    ''' VHROptionId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VehicleHistoryOptions
        Implements System.ComponentModel.INotifyPropertyChanged

        Private reportCodeField As String

        Private reportTypeField As String

        Private reportUsageField As String

        ''' <summary>
        ''' Backing field for VHROptionId.
        ''' </summary>
        Private vHROptionIdField As String

        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property

        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property

        ''' <summary>
        ''' Written as an attribute of type xs:ID. Like every id in this namespace, it must not
        ''' repeat any other option id in the same request.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>
        Public Property VHROptionId() As String
            Get
                Return Me.vHROptionIdField
            End Get
            Set
                Me.vHROptionIdField = value
                Me.RaisePropertyChanged("VHROptionId")
            End Set
        End Property

        ''' <summary>
        ''' Raised by each setter after its field is updated. A handler that reads the sender's
        ''' property therefore gets the new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Uses the same notify pattern as the other classes. A new PropertyChangedEventArgs is
        ''' created on each call, whether or not any handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
