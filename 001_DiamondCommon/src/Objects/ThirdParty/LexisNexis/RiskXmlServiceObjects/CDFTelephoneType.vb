' Holds one telephone number for XML exchange. It stores a classification plus the number twice:
' in parts (area code, exchange and number) and as a single PhoneNumber string. Every member is a
' plain string written as an element named after its property, and each setter raises
' PropertyChanged after storing the value.
Option Strict On
Option Explicit On


Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class CDFTelephoneType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A string left as Nothing is omitted from the XML rather than written as an empty element.
    ''' </summary>
    Private classificationField As String
    
    Private areaCodeField As String
    
    Private exchangeField As String
    
    Private numberField As String
    
    ''' <summary>
    ''' PhoneNumber is stored separately from AreaCode, Exchange and Number. Setting one does not
    ''' update the others, so callers must keep them consistent.
    ''' </summary>
    Private phoneNumberField As String
    
    Public Property Classification() As String
        Get
            Return Me.classificationField
        End Get
        Set
            Me.classificationField = value
            Me.RaisePropertyChanged("Classification")
        End Set
    End Property
    
    Public Property AreaCode() As String
        Get
            Return Me.areaCodeField
        End Get
        Set
            Me.areaCodeField = value
            Me.RaisePropertyChanged("AreaCode")
        End Set
    End Property
    
    Public Property Exchange() As String
        Get
            Return Me.exchangeField
        End Get
        Set
            Me.exchangeField = value
            Me.RaisePropertyChanged("Exchange")
        End Set
    End Property
    
    Public Property Number() As String
        Get
            Return Me.numberField
        End Get
        Set
            Me.numberField = value
            Me.RaisePropertyChanged("Number")
        End Set
    End Property
    
    Public Property PhoneNumber() As String
        Get
            Return Me.phoneNumberField
        End Get
        Set
            Me.phoneNumberField = value
            Me.RaisePropertyChanged("PhoneNumber")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises PropertyChanged even when the new value equals the old one.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
