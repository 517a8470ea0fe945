' Holds one property sale record that XmlSerializer reads from and writes to XML, with each value
' behind a property whose setter stores it and then raises PropertyChanged. Only the sale amount
' has an XmlIgnore'd Specified flag. The two dates are value types without a flag, so they are
' always written and keep Date's default when missing from the input. The string members are
' Nothing when absent and are then simply not written.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class PropertySalesInfoRecordReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private classificationField As String
        
        ''' <summary>
        ''' Date cannot be Nothing and has no Specified flag. An absent element leaves Date.MinValue
        ''' here, and serializing writes that value as if it were real.
        ''' </summary>
        Private deedRecordingDateField As [Date]
        
        ''' <summary>
        ''' Same as deedRecordingDateField: a missing sale date reads back as Date.MinValue, and
        ''' nothing here checks it against the recording date.
        ''' </summary>
        Private salesDateField As [Date]
        
        Private deedDocumentNumberField As String
        
        ''' <summary>
        ''' Defaults to 0, so without salesAmountFieldSpecified a zero-priced sale and an unreported
        ''' one look the same.
        ''' </summary>
        Private salesAmountField As Double
        
        ''' <summary>
        ''' Example: SalesAmount = 150000 with this flag left False writes no SalesAmount element,
        ''' and a reader gets 0 with the flag False.
        ''' </summary>
        Private salesAmountFieldSpecified As Boolean
        
        Private salesTypeCodeField As String
        
        Private salesTypeField As String
        
        Private salesFullPartField As String
        
        Public Property Classification() As String
            Get
                Return Me.classificationField
            End Get
            Set
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property
        
        Public Property DeedRecordingDate() As [Date]
            Get
                Return Me.deedRecordingDateField
            End Get
            Set
                Me.deedRecordingDateField = value
                Me.RaisePropertyChanged("DeedRecordingDate")
            End Set
        End Property
        
        Public Property SalesDate() As [Date]
            Get
                Return Me.salesDateField
            End Get
            Set
                Me.salesDateField = value
                Me.RaisePropertyChanged("SalesDate")
            End Set
        End Property
        
        Public Property DeedDocumentNumber() As String
            Get
                Return Me.deedDocumentNumberField
            End Get
            Set
                Me.deedDocumentNumberField = value
                Me.RaisePropertyChanged("DeedDocumentNumber")
            End Set
        End Property
        
        Public Property SalesAmount() As Double
            Get
                Return Me.salesAmountField
            End Get
            Set
                Me.salesAmountField = value
                Me.RaisePropertyChanged("SalesAmount")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SalesAmountSpecified() As Boolean
            Get
                Return Me.salesAmountFieldSpecified
            End Get
            Set
                Me.salesAmountFieldSpecified = value
                Me.RaisePropertyChanged("SalesAmountSpecified")
            End Set
        End Property
        
        Public Property SalesTypeCode() As String
            Get
                Return Me.salesTypeCodeField
            End Get
            Set
                Me.salesTypeCodeField = value
                Me.RaisePropertyChanged("SalesTypeCode")
            End Set
        End Property
        
        Public Property SalesType() As String
            Get
                Return Me.salesTypeField
            End Get
            Set
                Me.salesTypeField = value
                Me.RaisePropertyChanged("SalesType")
            End Set
        End Property
        
        Public Property SalesFullPart() As String
            Get
                Return Me.salesFullPartField
            End Get
            Set
                Me.salesFullPartField = value
                Me.RaisePropertyChanged("SalesFullPart")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The name argument is a literal string that must match the property name for bound
            ' listeners to refresh the right value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
