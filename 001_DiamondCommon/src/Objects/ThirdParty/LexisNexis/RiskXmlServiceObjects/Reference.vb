' Defines data classes that the .NET XmlSerializer maps to and from elements in the
' urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace. They cover property attributes, inquiry
' characteristics, addition descriptions, and a property information report with its id section,
' messages and replacement cost estimate. PropertyInformationReport and EstimatedReplacementCost
' sit above the others and hold nested objects and arrays, which the serializer walks when it
' reads or writes a document. Every class keeps each value in a private backing field. Each setter
' stores the value and then raises PropertyChanged with the property's own name. No member
' validates, parses or converts values, so strings typed as integers in the schema stay strings.
Option Strict On
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class PropertyAttributes
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every member of this class is a String with no XML attribute. Each one serializes as an
        ''' element named after its property, and a Nothing value is left out of the output. Nothing
        ''' here checks that counts such as stories or bedrooms, or the build year, are numeric.
        ''' </summary>
        Private livingAreaSquarefootField As String
        
        Private numberOfStoriesField As String
        
        Private numberOfBedroomsField As String
        
        Private numberOfBathsField As String
        
        Private numberOfFireplacesField As String
        
        Private yearBuiltField As String
        
        Private slopCodeField As String
        
        Private qualityOfStructureCodeField As String
        
        Private replacementCostReportIdField As String
        
        Private poolIndicatorField As String
        
        Private trampolineIndicatorField As String
        
        Private acIndicatorField As String
        
        Private policyCoverageValueField As String
        
        Private slopeField As String
        
        Private qualityOfStructureField As String
        
        '''<remarks/>
        Public Property LivingAreaSquarefoot() As String
            Get
                Return Me.livingAreaSquarefootField
            End Get
            Set
                ' The field is written before the event is raised, so a handler that reads
                ' LivingAreaSquarefoot sees the new value. The event fires on every assignment,
                ' even when the value has not changed.
                Me.livingAreaSquarefootField = value
                Me.RaisePropertyChanged("LivingAreaSquarefoot")
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumberOfStories() As String
            Get
                Return Me.numberOfStoriesField
            End Get
            Set
                Me.numberOfStoriesField = value
                Me.RaisePropertyChanged("NumberOfStories")
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumberOfBedrooms() As String
            Get
                Return Me.numberOfBedroomsField
            End Get
            Set
                Me.numberOfBedroomsField = value
                Me.RaisePropertyChanged("NumberOfBedrooms")
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumberOfBaths() As String
            Get
                Return Me.numberOfBathsField
            End Get
            Set
                Me.numberOfBathsField = value
                Me.RaisePropertyChanged("NumberOfBaths")
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumberOfFireplaces() As String
            Get
                Return Me.numberOfFireplacesField
            End Get
            Set
                Me.numberOfFireplacesField = value
                Me.RaisePropertyChanged("NumberOfFireplaces")
            End Set
        End Property
        
        '''<remarks/>
        Public Property YearBuilt() As String
            Get
                Return Me.yearBuiltField
            End Get
            Set
                Me.yearBuiltField = value
                Me.RaisePropertyChanged("YearBuilt")
            End Set
        End Property
        
        '''<remarks/>
        Public Property SlopCode() As String
            Get
                Return Me.slopCodeField
            End Get
            Set
                ' SlopCode and Slope are separate fields with separate XML elements. Setting one
                ' leaves the other untouched, so a caller that fills both must set each.
                Me.slopCodeField = value
                Me.RaisePropertyChanged("SlopCode")
            End Set
        End Property
        
        '''<remarks/>
        Public Property QualityOfStructureCode() As String
            Get
                Return Me.qualityOfStructureCodeField
            End Get
            Set
                ' QualityOfStructureCode and QualityOfStructure are likewise independent. Nothing
                ' keeps a code and its text form consistent with each other.
                Me.qualityOfStructureCodeField = value
                Me.RaisePropertyChanged("QualityOfStructureCode")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReplacementCostReportId() As String
            Get
                Return Me.replacementCostReportIdField
            End Get
            Set
                Me.replacementCostReportIdField = value
                Me.RaisePropertyChanged("ReplacementCostReportId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property PoolIndicator() As String
            Get
                Return Me.poolIndicatorField
            End Get
            Set
                ' Indicator values are kept as free text, and nothing maps them to Boolean. A
                ' consumer must compare the exact strings read from the XML.
                Me.poolIndicatorField = value
                Me.RaisePropertyChanged("PoolIndicator")
            End Set
        End Property
        
        '''<remarks/>
        Public Property TrampolineIndicator() As String
            Get
                Return Me.trampolineIndicatorField
            End Get
            Set
                Me.trampolineIndicatorField = value
                Me.RaisePropertyChanged("TrampolineIndicator")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AcIndicator() As String
            Get
                Return Me.acIndicatorField
            End Get
            Set
                Me.acIndicatorField = value
                Me.RaisePropertyChanged("AcIndicator")
            End Set
        End Property
        
        '''<remarks/>
        Public Property PolicyCoverageValue() As String
            Get
                Return Me.policyCoverageValueField
            End Get
            Set
                ' The coverage value is a String, so a figure such as "250000.00" is stored and
                ' written exactly as given, with no currency or numeric parsing.
                Me.policyCoverageValueField = value
                Me.RaisePropertyChanged("PolicyCoverageValue")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Slope() As String
            Get
                Return Me.slopeField
            End Get
            Set
                Me.slopeField = value
                Me.RaisePropertyChanged("Slope")
            End Set
        End Property
        
        '''<remarks/>
        Public Property QualityOfStructure() As String
            Get
                Return Me.qualityOfStructureField
            End Get
            Set
                Me.qualityOfStructureField = value
                Me.RaisePropertyChanged("QualityOfStructure")
            End Set
        End Property
        
        ''' <summary>
        ''' With no subscribers, RaiseEvent does nothing. Instances can therefore be filled by the
        ''' serializer or by code without any handler attached.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name passed in is not checked against the class's properties. It must match a
        ''' property name exactly, or binding listeners will not recognise the change.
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
    Partial Public Class InquiryCharacteristic
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every serialized member of this class carries an explicit Order, which fixes the element
        ''' sequence 0 to 6 on output. XmlSerializer rejects a class where only some members have an
        ''' Order, so any member added here needs one too.
        ''' </summary>
        Private sequenceNumberField As String
        
        Private categoryField As String
        
        Private materialField As String
        
        Private valueField As String
        
        ''' <summary>
        ''' Quality is a value type and cannot be Nothing. The paired qualityFieldSpecified flag
        ''' decides whether the serializer writes the element at all.
        ''' </summary>
        Private qualityField As QualityCodeType
        
        ''' <summary>
        ''' This flag starts False. A Quality assigned without also setting QualitySpecified to True
        ''' is therefore dropped on output.
        ''' </summary>
        Private qualityFieldSpecified As Boolean
        
        Private conditionField As ConditionCodeType
        
        Private conditionFieldSpecified As Boolean
        
        Private ageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=0)>  _
        Public Property SequenceNumber() As String
            Get
                ' The XSD type nonNegativeInteger maps to String here. A value such as "-1" or
                ' "abc" is stored and written unchanged, because nothing in this class rejects it.
                Return Me.sequenceNumberField
            End Get
            Set
                Me.sequenceNumberField = value
                Me.RaisePropertyChanged("SequenceNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Category() As String
            Get
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
                Me.RaisePropertyChanged("Category")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Material() As String
            Get
                Return Me.materialField
            End Get
            Set
                Me.materialField = value
                Me.RaisePropertyChanged("Material")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Quality() As QualityCodeType
            Get
                Return Me.qualityField
            End Get
            Set
                ' Setting Quality does not change QualitySpecified. The two are independent
                ' properties, and each raises its own change notification.
                Me.qualityField = value
                Me.RaisePropertyChanged("Quality")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QualitySpecified() As Boolean
            Get
                ' When reading, the serializer sets this flag to True if a Quality element is
                ' present. False after deserialization means the element was absent and Quality
                ' holds its type's default.
                Return Me.qualityFieldSpecified
            End Get
            Set
                Me.qualityFieldSpecified = value
                Me.RaisePropertyChanged("QualitySpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property Condition() As ConditionCodeType
            Get
                Return Me.conditionField
            End Get
            Set
                ' Condition follows the same rule as Quality. It is only written when
                ' ConditionSpecified is True, and assigning it does not set that flag.
                Me.conditionField = value
                Me.RaisePropertyChanged("Condition")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ConditionSpecified() As Boolean
            Get
                Return Me.conditionFieldSpecified
            End Get
            Set
                Me.conditionFieldSpecified = value
                Me.RaisePropertyChanged("ConditionSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=6)>  _
        Public Property Age() As String
            Get
                ' The XSD type integer also maps to String, so negative text such as "-5" passes
                ' through as-is. No arithmetic on Age is possible without parsing it first.
                Return Me.ageField
            End Get
            Set
                Me.ageField = value
                Me.RaisePropertyChanged("Age")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each class declares its own event and helper rather than sharing a base class. A
            ' handler attached to one InquiryCharacteristic hears only that instance's changes.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class PropertyDescription
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The members here carry no element-name attributes, so each XML element name equals its
        ''' property name.
        ''' </summary>
        Private descriptionField As String
        
        ''' <summary>
        ''' AdditionValue is unsigned and cannot hold a negative amount. While
        ''' AdditionValueSpecified is False, it is left out of the XML even when nonzero. For
        ''' example, AdditionValue = 5000 with the flag unset writes no AdditionValue element.
        ''' </summary>
        Private additionValueField As UInteger
        
        Private additionValueFieldSpecified As Boolean
        
        Private additionQualityField As String
        
        Private additionConditionField As String
        
        ''' <summary>
        ''' The initializer and the DefaultValue attribute on LivingAreaIndicator both use Unknown.
        ''' The serializer omits the element when the value equals that default, and an absent
        ''' element on input leaves this initial Unknown in place. Changing one without the other
        ''' would make an omitted value read back as something other than what was written.
        ''' </summary>
        Private livingAreaIndicatorField As TriStateBoolean = TriStateBoolean.Unknown
        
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
        Public Property AdditionValue() As UInteger
            Get
                Return Me.additionValueField
            End Get
            Set
                ' Assigning AdditionValue does not set AdditionValueSpecified. Callers that want
                ' the value written must set both.
                Me.additionValueField = value
                Me.RaisePropertyChanged("AdditionValue")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AdditionValueSpecified() As Boolean
            Get
                Return Me.additionValueFieldSpecified
            End Get
            Set
                ' On input, the serializer sets this flag to True only when an AdditionValue
                ' element was present. This separates a real zero from an absent value.
                Me.additionValueFieldSpecified = value
                Me.RaisePropertyChanged("AdditionValueSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdditionQuality() As String
            Get
                Return Me.additionQualityField
            End Get
            Set
                Me.additionQualityField = value
                Me.RaisePropertyChanged("AdditionQuality")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdditionCondition() As String
            Get
                Return Me.additionConditionField
            End Get
            Set
                Me.additionConditionField = value
                Me.RaisePropertyChanged("AdditionCondition")
            End Set
        End Property
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(TriStateBoolean.Unknown)>  _
        Public Property LivingAreaIndicator() As TriStateBoolean
            Get
                Return Me.livingAreaIndicatorField
            End Get
            Set
                Me.livingAreaIndicatorField = value
                Me.RaisePropertyChanged("LivingAreaIndicator")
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class PropertyInformationReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the parts of one report. Each part is a separate object or array that a caller
        ''' replaces whole through its setter.
        ''' </summary>
        Private reportIdSectionField As ReportIdSection
        
        ''' <summary>
        ''' Arrays are held by reference. Changing an element in place, or a property inside one,
        ''' raises no PropertyChanged on this report; only assigning a new array does.
        ''' </summary>
        Private messagesField() As NarrativeARecordReport
        
        Private estimatedReplacementCostField As EstimatedReplacementCost
        
        Private propertyDataField() As PropertyDataItem
        
        '''<remarks/>
        Public Property ReportIdSection() As ReportIdSection
            Get
                Return Me.reportIdSectionField
            End Get
            Set
                Me.reportIdSectionField = value
                Me.RaisePropertyChanged("ReportIdSection")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
        Public Property Messages() As NarrativeARecordReport()
            Get
                ' Serialized as a Messages wrapper element with one Message child per entry. A
                ' Nothing array writes no wrapper, while an empty array writes an empty one.
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property
        
        '''<remarks/>
        Public Property EstimatedReplacementCost() As EstimatedReplacementCost
            Get
                Return Me.estimatedReplacementCostField
            End Get
            Set
                Me.estimatedReplacementCostField = value
                Me.RaisePropertyChanged("EstimatedReplacementCost")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property PropertyData() As PropertyDataItem()
            Get
                ' No item name is given, so each child element takes the default name of the item
                ' type, PropertyDataItem, inside a PropertyData wrapper.
                Return Me.propertyDataField
            End Get
            Set
                Me.propertyDataField = value
                Me.RaisePropertyChanged("PropertyData")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Changes made inside the nested ReportIdSection or EstimatedReplacementCost raise
            ' PropertyChanged on those objects, not on this report. A listener here only sees
            ' whole-part replacement.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class ReportIdSection
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' All members are Strings or Dates with no element attributes, so element names equal
        ''' property names.
        ''' </summary>
        Private serviceTypeField As String
        
        Private accountNumberField As String
        
        Private accountSuffixField As String
        
        Private specialBillingIdField As String
        
        ''' <summary>
        ''' Date is a value type with no Specified partner, so OrderDate, ReceiptDate and
        ''' CompletionDate are always written. A date that was never assigned goes out as
        ''' Date.MinValue rather than being omitted.
        ''' </summary>
        Private orderDateField As [Date]
        
        Private receiptDateField As [Date]
        
        Private completionDateField As [Date]
        
        Private processingStatusField As String
        
        Private attachmentProcessingStatusField As String
        
        Private accountNameField As String
        
        '''<remarks/>
        Public Property ServiceType() As String
            Get
                Return Me.serviceTypeField
            End Get
            Set
                Me.serviceTypeField = value
                Me.RaisePropertyChanged("ServiceType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AccountNumber() As String
            Get
                ' Kept as a String, so leading zeros survive: "00123" stays "00123" on both read
                ' and write.
                Return Me.accountNumberField
            End Get
            Set
                Me.accountNumberField = value
                Me.RaisePropertyChanged("AccountNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AccountSuffix() As String
            Get
                Return Me.accountSuffixField
            End Get
            Set
                Me.accountSuffixField = value
                Me.RaisePropertyChanged("AccountSuffix")
            End Set
        End Property
        
        '''<remarks/>
        Public Property SpecialBillingId() As String
            Get
                Return Me.specialBillingIdField
            End Get
            Set
                Me.specialBillingIdField = value
                Me.RaisePropertyChanged("SpecialBillingId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrderDate() As [Date]
            Get
                Return Me.orderDateField
            End Get
            Set
                ' A malformed date in input XML makes deserialization fail rather than leaving
                ' this field empty, because there is no string fallback for the three date
                ' members.
                Me.orderDateField = value
                Me.RaisePropertyChanged("OrderDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceiptDate() As [Date]
            Get
                Return Me.receiptDateField
            End Get
            Set
                Me.receiptDateField = value
                Me.RaisePropertyChanged("ReceiptDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompletionDate() As [Date]
            Get
                Return Me.completionDateField
            End Get
            Set
                Me.completionDateField = value
                Me.RaisePropertyChanged("CompletionDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProcessingStatus() As String
            Get
                Return Me.processingStatusField
            End Get
            Set
                ' Processing status values are free text. Nothing here restricts them to a known
                ' set, so comparisons must match the exact strings read from the XML.
                Me.processingStatusField = value
                Me.RaisePropertyChanged("ProcessingStatus")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AttachmentProcessingStatus() As String
            Get
                Return Me.attachmentProcessingStatusField
            End Get
            Set
                Me.attachmentProcessingStatusField = value
                Me.RaisePropertyChanged("AttachmentProcessingStatus")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AccountName() As String
            Get
                Return Me.accountNameField
            End Get
            Set
                Me.accountNameField = value
                Me.RaisePropertyChanged("AccountName")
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class NarrativeARecordReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each instance is one entry of PropertyInformationReport.Messages and is written as a
        ''' Message element holding a Code and a Remarks value.
        ''' </summary>
        Private codeField As String
        
        Private remarksField As String
        
        '''<remarks/>
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                ' Code and Remarks are set independently. An instance read from XML may have
                ' either one as Nothing if its element was absent.
                Me.codeField = value
                Me.RaisePropertyChanged("Code")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Remarks() As String
            Get
                Return Me.remarksField
            End Get
            Set
                Me.remarksField = value
                Me.RaisePropertyChanged("Remarks")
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class EstimatedReplacementCost
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Groups the cost parts of the report: a single cost summary and attribute record,
        ''' followed by two arrays of characteristic and description records.
        ''' </summary>
        Private costSummaryField As CostSummaryRecordReport
        
        Private propertyAttributesField As PropertyAttributesReport
        
        ''' <summary>
        ''' Each entry is written as a PropertyCharacteristic element inside a
        ''' PropertyCharacteristics wrapper. The wrapper name comes from the property and the child
        ''' name from the attribute.
        ''' </summary>
        Private propertyCharacteristicsField() As PropertyCharacteristicRecordReport
        
        ''' <summary>
        ''' Each entry is written as a PropertyDescriptionRecordPart element inside a
        ''' PropertyDescriptionRecordSet wrapper. As with the other arrays, in-place edits raise no
        ''' change notification here.
        ''' </summary>
        Private propertyDescriptionRecordSetField() As PropertyDescriptionRecordPartReport
        
        '''<remarks/>
        Public Property CostSummary() As CostSummaryRecordReport
            Get
                Return Me.costSummaryField
            End Get
            Set
                Me.costSummaryField = value
                Me.RaisePropertyChanged("CostSummary")
            End Set
        End Property
        
        '''<remarks/>
        Public Property PropertyAttributes() As PropertyAttributesReport
            Get
                Return Me.propertyAttributesField
            End Get
            Set
                Me.propertyAttributesField = value
                Me.RaisePropertyChanged("PropertyAttributes")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("PropertyCharacteristic", IsNullable:=false)>  _
        Public Property PropertyCharacteristics() As PropertyCharacteristicRecordReport()
            Get
                Return Me.propertyCharacteristicsField
            End Get
            Set
                ' The setter stores the caller's array reference directly. Later changes the
                ' caller makes to that same array are visible here without any event.
                Me.propertyCharacteristicsField = value
                Me.RaisePropertyChanged("PropertyCharacteristics")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("PropertyDescriptionRecordPart", IsNullable:=false)>  _
        Public Property PropertyDescriptionRecordSet() As PropertyDescriptionRecordPartReport()
            Get
                Return Me.propertyDescriptionRecordSetField
            End Get
            Set
                Me.propertyDescriptionRecordSetField = value
                Me.RaisePropertyChanged("PropertyDescriptionRecordSet")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is this instance and the argument carries the property name. One handler
            ' can subscribe to several instances and tell them apart by sender.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
