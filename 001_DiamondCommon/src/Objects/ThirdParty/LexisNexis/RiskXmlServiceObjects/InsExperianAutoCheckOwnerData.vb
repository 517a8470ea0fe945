' Holds one owner record from a vehicle's ownership history as an XML-serializable object in the
' ruleplan XML namespace, with change notification for data binding. Each setter stores its value
' in a private backing field and then calls RaisePropertyChanged with the property's name. Every
' assignment therefore fires PropertyChanged, even when the value is unchanged. The Integer and
' Boolean values are paired with XmlIgnore'd Specified flags. XmlSerializer reads each flag to
' decide whether to write the element, and sets it when it reads one, so callers building data
' must set both the value and its flag.
Option Strict On
Option Explicit On

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' Marked as tool-generated and skipped by the debugger's step-into. The XmlType namespace must
    ''' match the incoming documents, or deserialization will not bind elements from them to this
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsExperianAutoCheckOwnerData
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ownerSeqNumField As Integer
        
        ''' <summary>
        ''' Stays False until it is set, or until deserialization finds an OwnerSeqNum element. This
        ''' is how a reader tells an absent sequence number from a real 0.
        ''' </summary>
        Private ownerSeqNumFieldSpecified As Boolean
        
        Private yearPurchasedField As Integer
        
        Private yearPurchasedFieldSpecified As Boolean
        
        ''' <summary>
        ''' The two dates have no Specified companion, so XmlSerializer always writes both date
        ''' elements and uses Date's default value when a date was never assigned.
        ''' </summary>
        Private ownerStartDateField As [Date]
        
        Private ownerEndDateField As [Date]
        
        ''' <summary>
        ''' String members need no flag, because a Nothing value is left out of the serialized
        ''' output.
        ''' </summary>
        Private ownershipDurationField As String
        
        Private ownerStateField As String
        
        Private accidentEventField As Boolean
        
        Private accidentEventFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property OwnerSeqNum() As Integer
            Get
                Return Me.ownerSeqNumField
            End Get
            Set
                ' Setting the value does not touch OwnerSeqNumSpecified. While that flag is False,
                ' an OwnerSeqNum of 3 is still omitted when serialized.
                Me.ownerSeqNumField = value
                Me.RaisePropertyChanged("OwnerSeqNum")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OwnerSeqNumSpecified() As Boolean
            Get
                Return Me.ownerSeqNumFieldSpecified
            End Get
            Set
                Me.ownerSeqNumFieldSpecified = value
                Me.RaisePropertyChanged("OwnerSeqNumSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property YearPurchased() As Integer
            Get
                Return Me.yearPurchasedField
            End Get
            Set
                Me.yearPurchasedField = value
                Me.RaisePropertyChanged("YearPurchased")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property YearPurchasedSpecified() As Boolean
            Get
                Return Me.yearPurchasedFieldSpecified
            End Get
            Set
                Me.yearPurchasedFieldSpecified = value
                Me.RaisePropertyChanged("YearPurchasedSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OwnerStartDate() As [Date]
            Get
                Return Me.ownerStartDateField
            End Get
            Set
                Me.ownerStartDateField = value
                Me.RaisePropertyChanged("OwnerStartDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OwnerEndDate() As [Date]
            Get
                Return Me.ownerEndDateField
            End Get
            Set
                Me.ownerEndDateField = value
                Me.RaisePropertyChanged("OwnerEndDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OwnershipDuration() As String
            Get
                Return Me.ownershipDurationField
            End Get
            Set
                Me.ownershipDurationField = value
                Me.RaisePropertyChanged("OwnershipDuration")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OwnerState() As String
            Get
                Return Me.ownerStateField
            End Get
            Set
                Me.ownerStateField = value
                Me.RaisePropertyChanged("OwnerState")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AccidentEvent() As Boolean
            Get
                Return Me.accidentEventField
            End Get
            Set
                ' With AccidentEventSpecified True, an AccidentEvent of False is written as an
                ' explicit false element. With the flag False, the element is omitted, so only the
                ' flag separates "no accident reported" from "no data".
                Me.accidentEventField = value
                Me.RaisePropertyChanged("AccidentEvent")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AccidentEventSpecified() As Boolean
            Get
                Return Me.accidentEventFieldSpecified
            End Get
            Set
                Me.accidentEventFieldSpecified = value
                Me.RaisePropertyChanged("AccidentEventSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The property name is passed as a literal string, so renaming a property without updating
        ''' its string leaves listeners watching the old name. With no subscribers, RaiseEvent does
        ''' nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
