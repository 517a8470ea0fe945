' Models a telematics on-demand header record as an XML-serializable, change-notifying object. Its
' serialized members carry explicit Order values 0 through 7, so XmlSerializer writes and expects
' the elements in exactly that sequence. Each setter stores into its backing field and raises
' PropertyChanged with the property's name. Only SearchType has a Specified flag, so Status and
' ReturnType are always written: Status as 0 when never set, and ReturnType as the enum's default
' value.
Option Strict On
Option Explicit On

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' When any member uses Order, XmlSerializer requires an Order on every serialized element. A
    ''' new member here therefore needs the next number, 8.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class TelematicsOnDemandHeader
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private requestDateTimeField As PrecisionDateTime
        
        Private reportDateTimeField As PrecisionDateTime
        
        Private referenceIdField As String
        
        Private statusField As Integer
        
        ''' <summary>
        ''' Serialized inside a Messages wrapper as one Message element per string. Because
        ''' IsNullable is false, Nothing entries are not written as nil elements.
        ''' </summary>
        Private messagesField() As String
        
        Private quotebackField As String
        
        Private searchTypeField As TelematicsOnDemandSearchTypeEnum
        
        ''' <summary>
        ''' The only Specified flag in this class. SearchType is written only while the flag is
        ''' True, whereas ReturnType has no flag and is always emitted.
        ''' </summary>
        Private searchTypeFieldSpecified As Boolean
        
        Private returnTypeField As TelematicsOnDemandReturnTypeEnum
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property RequestDateTime() As PrecisionDateTime
            Get
                Return Me.requestDateTimeField
            End Get
            Set
                Me.requestDateTimeField = value
                Me.RaisePropertyChanged("RequestDateTime")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ReportDateTime() As PrecisionDateTime
            Get
                Return Me.reportDateTimeField
            End Get
            Set
                Me.reportDateTimeField = value
                Me.RaisePropertyChanged("ReportDateTime")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ReferenceId() As String
            Get
                Return Me.referenceIdField
            End Get
            Set
                Me.referenceIdField = value
                Me.RaisePropertyChanged("ReferenceId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Status() As Integer
            Get
                ' Status has no Specified partner. An unset header still serializes a Status
                ' element with value 0, and a header without that element reads back as 0.
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
        Public Property Messages() As String()
            Get
                Return Me.messagesField
            End Get
            Set
                ' Changing an entry of the existing array in place raises no PropertyChanged;
                ' assign a new array to notify listeners.
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property Quoteback() As String
            Get
                Return Me.quotebackField
            End Get
            Set
                Me.quotebackField = value
                Me.RaisePropertyChanged("Quoteback")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property SearchType() As TelematicsOnDemandSearchTypeEnum
            Get
                Return Me.searchTypeField
            End Get
            Set
                ' Setting SearchType does not set SearchTypeSpecified. For example, assigning a
                ' search type while the flag is still False sends a header with no SearchType
                ' element.
                Me.searchTypeField = value
                Me.RaisePropertyChanged("SearchType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SearchTypeSpecified() As Boolean
            Get
                Return Me.searchTypeFieldSpecified
            End Get
            Set
                Me.searchTypeFieldSpecified = value
                Me.RaisePropertyChanged("SearchTypeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property ReturnType() As TelematicsOnDemandReturnTypeEnum
            Get
                Return Me.returnTypeField
            End Get
            Set
                Me.returnTypeField = value
                Me.RaisePropertyChanged("ReturnType")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The event is raised synchronously on the setter's thread. A handler that throws makes
        ''' the property assignment appear to fail, even though the field has already changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
