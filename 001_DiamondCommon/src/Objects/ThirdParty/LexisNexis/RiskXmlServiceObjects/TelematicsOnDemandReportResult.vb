Option Strict On
Option Explicit On

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' Full on-demand driving report: header, search criteria and results, written in Order 0 to 2.
    ''' Any added member needs an Order as well.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class TelematicsOnDemandReportResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the Header element; when it is Nothing, XmlSerializer writes no Header element.
        ''' </summary>
        Private headerField As TelematicsOnDemandHeader
        
        Private searchByField As TelematicsOnDemandSearchByType
        
        ''' <summary>
        ''' Each array item is written as its own sibling Result element with no wrapping element,
        ''' because the XmlElementAttribute sits on an array property.
        ''' </summary>
        Private resultField() As TelematicsOnDemandResultType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Header() As TelematicsOnDemandHeader
            Get
                Return Me.headerField
            End Get
            Set
                ' The value is stored before notifying, so handlers that read Header see the new
                ' value; the event fires even when the same value is assigned again.
                Me.headerField = value
                Me.RaisePropertyChanged("Header")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property SearchBy() As TelematicsOnDemandSearchByType
            Get
                Return Me.searchByField
            End Get
            Set
                ' SearchBy follows the same store-then-notify order as Header.
                Me.searchByField = value
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Result", Order:=2)>  _
        Public Property Result() As TelematicsOnDemandResultType()
            Get
                Return Me.resultField
            End Get
            Set
                ' Only the array reference is replaced here, so changing items inside the existing
                ' array raises no PropertyChanged.
                Me.resultField = value
                Me.RaisePropertyChanged("Result")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each setter passes its own property name as a literal, so renaming a property means
        ''' changing that string too.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' In Visual Basic, RaiseEvent does nothing when no handler is attached, so setters
            ' work without subscribers.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
