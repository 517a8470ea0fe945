' These classes map anonymous XML types in the ruleplan namespace onto objects, so that
' XmlSerializer can read and write groups of result elements through their public properties. Most
' classes pair one repeated result element with a trailing TransactionDetailsEx element.
' InsuranceProductResultsCommercialCreditResults adds a RequesterInformation element,
' InsuranceProductResultsLifeEIRResults holds two repeated result lists, and
' InsuranceProductResultsRXResult holds two single elements. Every setter stores its value and
' then calls its own class's RaisePropertyChanged, which raises PropertyChanged for that instance.
' The classes share no state with each other, and none of them needs its properties set in any
' particular order.
Option Strict Off
Option Explicit On

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' AnonymousType:=true means the schema type has no name of its own and is known only through
    ''' the element that contains it. The Namespace argument places every element of this class in
    ''' the given urn, so XML in another namespace will not bind to these properties.
    ''' DebuggerStepThrough makes the debugger step over these accessors instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsuranceProductResultsCommercialCreditResults
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the repeated Result elements. With a flat XmlElementAttribute there is no wrapper
        ''' element: an array of three items is written as three sibling Result elements, and an
        ''' array left as Nothing writes none.
        ''' </summary>
        Private resultField() As CommercialCreditResult
        
        ''' <summary>
        ''' Written after the Result elements as a single element. Its element name comes from the
        ''' property name, because the attribute gives none.
        ''' </summary>
        Private commercialCreditTransactionDetailsField As CommercialCreditTransactionDetailsEx
        
        ''' <summary>
        ''' Written last, as the third element of the sequence.
        ''' </summary>
        Private requesterInformationField As RequesterInformation
        
        ''' <summary>
        ''' Order values fix the sequence in which XmlSerializer writes the elements: Result, then
        ''' CommercialCreditTransactionDetails, then RequesterInformation. Once any public member
        ''' uses Order, every serialized member of the class must use it, or XmlSerializer refuses
        ''' to build a serializer for the type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Result", Order:=0)>  _
        Public Property Result() As CommercialCreditResult()
            Get
                ' Returns the stored array itself, not a copy. A caller that edits an element of
                ' this array changes this object without raising PropertyChanged.
                Return Me.resultField
            End Get
            Set
                ' The value is stored before the event is raised, so a handler that reads Result
                ' back sees the new array. Nothing compares it with the old value, so assigning
                ' the same array again still raises the event.
                Me.resultField = value
                Me.RaisePropertyChanged("Result")
            End Set
        End Property
        
        ''' <summary>
        ''' Because the attribute gives no name, renaming this property would also rename the XML
        ''' element and break binding to existing documents.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property CommercialCreditTransactionDetails() As CommercialCreditTransactionDetailsEx
            Get
                Return Me.commercialCreditTransactionDetailsField
            End Get
            Set
                ' Stores the reference as given, and Nothing is accepted. Handlers then see
                ' Nothing, and the element is left out when the object is written.
                Me.commercialCreditTransactionDetailsField = value
                Me.RaisePropertyChanged("CommercialCreditTransactionDetails")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2 makes this the final element. A new element added after it would need Order 3 or
        ''' higher to keep the existing sequence intact.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property RequesterInformation() As RequesterInformation
            Get
                Return Me.requesterInformationField
            End Get
            Set
                Me.requesterInformationField = value
                Me.RaisePropertyChanged("RequesterInformation")
            End Set
        End Property
        
        ''' <summary>
        ''' VB backs this event with a hidden field named PropertyChangedEvent, and
        ''' RaisePropertyChanged reads that field directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise the event for its own properties. The name
        ''' passed should match a property name exactly, because binding code matches on that
        ''' string.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The handler list is copied to a local first, so a handler removed on another thread
            ' between the test and the call cannot turn the call into a NullReferenceException.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' When no handler is attached the delegate is Nothing, and the method returns without
            ' doing anything.
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is this instance, and the event args carry only the property name,
                ' not the old or new value.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsuranceProductResultsClueCommercialResults
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The repeated Result elements are read into this array. Its length equals the number of
        ''' Result siblings in the XML.
        ''' </summary>
        Private resultField() As ClueCommercialResult
        
        Private transactionDetailsExField As TransactionDetailsEx
        
        <System.Xml.Serialization.XmlElementAttribute("Result", Order:=0)>  _
        Public Property Result() As ClueCommercialResult()
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                ' The literal "Result" must stay in step with the property name. A rename that
                ' misses this string leaves listeners waiting for a name that is never raised.
                Me.RaisePropertyChanged("Result")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places TransactionDetailsEx after every Result element when the object is
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                Return Me.transactionDetailsExField
            End Get
            Set
                Me.transactionDetailsExField = value
                ' Raised after the store, like every setter here, so listeners always read the
                ' updated details.
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsuranceProductResultsCommercialDataPrefillResults
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each item becomes one Result element, so an empty array and Nothing both produce no
        ''' Result elements on output.
        ''' </summary>
        Private resultField() As CommercialDataPrefillResult
        
        Private transactionDetailsExField As TransactionDetailsEx
        
        <System.Xml.Serialization.XmlElementAttribute("Result", Order:=0)>  _
        Public Property Result() As CommercialDataPrefillResult()
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                ' Fires on every assignment, including a reset to Nothing.
                Me.RaisePropertyChanged("Result")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                Return Me.transactionDetailsExField
            End Get
            Set
                Me.transactionDetailsExField = value
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsuranceProductResultsInstantIDResults
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The Result element name is shared with the other classes. Which item type is created
        ''' depends only on which containing class is being read.
        ''' </summary>
        Private resultField() As InstantIDResult
        
        Private transactionDetailsExField As TransactionDetailsEx
        
        <System.Xml.Serialization.XmlElementAttribute("Result", Order:=0)>  _
        Public Property Result() As InstantIDResult()
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("Result")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                Return Me.transactionDetailsExField
            End Get
            Set
                Me.transactionDetailsExField = value
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no TransactionDetailsEx element. It holds two independent repeated lists, one of
    ''' InsLifeEIRResult and one of InsLifeEIRV2Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsuranceProductResultsLifeEIRResults
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Either list may be Nothing while the other has items. Nothing links their lengths.
        ''' </summary>
        Private lifeEIRResultField() As InsLifeEIRResult
        
        Private lifeEIRV2ResultField() As InsLifeEIRV2Result
        
        ''' <summary>
        ''' With two LifeEIRResult items and one LifeEIRV2Result item, the written XML is
        ''' LifeEIRResult, LifeEIRResult, LifeEIRV2Result, because Order 0 puts every item of this
        ''' list before the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("LifeEIRResult", Order:=0)>  _
        Public Property LifeEIRResult() As InsLifeEIRResult()
            Get
                Return Me.lifeEIRResultField
            End Get
            Set
                Me.lifeEIRResultField = value
                Me.RaisePropertyChanged("LifeEIRResult")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places all LifeEIRV2Result siblings after the LifeEIRResult siblings. The
        ''' element name is given explicitly here, so the XML name does not depend on the property
        ''' name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("LifeEIRV2Result", Order:=1)>  _
        Public Property LifeEIRV2Result() As InsLifeEIRV2Result()
            Get
                Return Me.lifeEIRV2ResultField
            End Get
            Set
                Me.lifeEIRV2ResultField = value
                Me.RaisePropertyChanged("LifeEIRV2Result")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Same shape as the Result-list classes, but the repeated element is named
    ''' AutoCheckReportResult instead of Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsuranceProductResultsAutoCheckReportResults
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private autoCheckReportResultField() As InsAutoCheckResult
        
        Private transactionDetailsExField As TransactionDetailsEx
        
        ''' <summary>
        ''' The explicit element name must match the incoming XML exactly. Elements named Result
        ''' would not bind to this property.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("AutoCheckReportResult", Order:=0)>  _
        Public Property AutoCheckReportResult() As InsAutoCheckResult()
            Get
                Return Me.autoCheckReportResultField
            End Get
            Set
                Me.autoCheckReportResultField = value
                ' Raises the property name, not the element name. Here the two happen to be the
                ' same.
                Me.RaisePropertyChanged("AutoCheckReportResult")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                Return Me.transactionDetailsExField
            End Get
            Set
                Me.transactionDetailsExField = value
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds IAMInstantIDResult entries and a trailing TransactionDetailsEx, in the same
    ''' Result-then-details sequence as the other classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsuranceProductResultsIAMInstantIDResults
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private resultField() As IAMInstantIDResult
        
        Private transactionDetailsExField As TransactionDetailsEx
        
        <System.Xml.Serialization.XmlElementAttribute("Result", Order:=0)>  _
        Public Property Result() As IAMInstantIDResult()
            Get
                Return Me.resultField
            End Get
            Set
                ' Replaces the whole array reference. Adding an item means building a new array
                ' and assigning it so that listeners are notified.
                Me.resultField = value
                Me.RaisePropertyChanged("Result")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                Return Me.transactionDetailsExField
            End Get
            Set
                Me.transactionDetailsExField = value
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds IAMPhoneFinderResult entries and a trailing TransactionDetailsEx, in the same
    ''' Result-then-details sequence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsuranceProductResultsIAMPhoneFinderResults
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each IAMPhoneFinderResult item maps to one Result element, in array order.
        ''' </summary>
        Private resultField() As IAMPhoneFinderResult
        
        Private transactionDetailsExField As TransactionDetailsEx
        
        <System.Xml.Serialization.XmlElementAttribute("Result", Order:=0)>  _
        Public Property Result() As IAMPhoneFinderResult()
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("Result")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                Return Me.transactionDetailsExField
            End Get
            Set
                Me.transactionDetailsExField = value
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Unlike the other classes, both members here are single objects rather than arrays, so each
    ''' appears at most once in the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsuranceProductResultsRXResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds at most one RXReport element. A missing element leaves this field as Nothing.
        ''' </summary>
        Private rXReportField As InsuranceProductResultsRXResultRXReport
        
        Private formattedReportField As FormattedReportInfo
        
        ''' <summary>
        ''' Order 0 puts RXReport before FormattedReport when the object is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property RXReport() As InsuranceProductResultsRXResultRXReport
            Get
                Return Me.rXReportField
            End Get
            Set
                Me.rXReportField = value
                Me.RaisePropertyChanged("RXReport")
            End Set
        End Property
        
        ''' <summary>
        ''' The element name FormattedReport comes from the property name, and its content is
        ''' written after RXReport.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property FormattedReport() As FormattedReportInfo
            Get
                Return Me.formattedReportField
            End Get
            Set
                Me.formattedReportField = value
                Me.RaisePropertyChanged("FormattedReport")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Listeners receive either "RXReport" or "FormattedReport", which are the only two
                ' names this class raises.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
