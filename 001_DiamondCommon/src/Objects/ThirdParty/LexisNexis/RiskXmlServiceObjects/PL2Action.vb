' Carries one action record from the risk service's XML: its type, violation, dates, status and
' case number, all as plain fields. The XML serializer maps each public property to a child
' element of the same name and fills it through the setter, so every assignment made during
' deserialization also raises PropertyChanged.
Option Strict On
Option Explicit On


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' Child elements are read and written in the namespace given by XmlType, so incoming element
    ''' names must sit in that namespace to be matched to these properties.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PL2Action
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private typeField As String
        
        Private violationDescriptionField As String
        
        ''' <summary>
        ''' ViolationDate, EffectiveDate and PostingDate are non-nullable Dates with no Specified
        ''' flag, so each is always serialized and holds the minimum Date value if never set.
        ''' </summary>
        Private violationDateField As [Date]
        
        Private effectiveDateField As [Date]
        
        Private descriptionField As String
        
        Private statusField As String
        
        Private postingDateField As [Date]
        
        Private caseNumberField As String
        
        ''' <summary>
        ''' Properties are written in the order they are declared, so moving one changes the element
        ''' order in the produced XML.
        ''' </summary>
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                ' The event name is a literal string, so renaming the property without updating it
                ' leaves listeners watching the old name.
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        Public Property ViolationDescription() As String
            Get
                Return Me.violationDescriptionField
            End Get
            Set
                Me.violationDescriptionField = value
                Me.RaisePropertyChanged("ViolationDescription")
            End Set
        End Property
        
        Public Property ViolationDate() As [Date]
            Get
                Return Me.violationDateField
            End Get
            Set
                Me.violationDateField = value
                Me.RaisePropertyChanged("ViolationDate")
            End Set
        End Property
        
        Public Property EffectiveDate() As [Date]
            Get
                Return Me.effectiveDateField
            End Get
            Set
                Me.effectiveDateField = value
                Me.RaisePropertyChanged("EffectiveDate")
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        Public Property PostingDate() As [Date]
            Get
                Return Me.postingDateField
            End Get
            Set
                Me.postingDateField = value
                Me.RaisePropertyChanged("PostingDate")
            End Set
        End Property
        
        Public Property CaseNumber() As String
            Get
                Return Me.caseNumberField
            End Get
            Set
                Me.caseNumberField = value
                Me.RaisePropertyChanged("CaseNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' Each setter raises this event even when the new value equals the old one, since no
        ''' comparison is made before RaiseEvent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so objects built only for
            ' serialization simply store their values.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
