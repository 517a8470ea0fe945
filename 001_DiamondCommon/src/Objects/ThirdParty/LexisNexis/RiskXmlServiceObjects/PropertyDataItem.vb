' Groups the records found for one property so XmlSerializer can read and write them as XML. It
' holds single nested reports, directly as objects, and repeated ones as arrays. The serializer
' writes each array inside a wrapper element named after the property, with one child element per
' item. Every setter stores its value or reference and then raises PropertyChanged with the
' property name. Listeners here therefore learn only when a whole member is replaced, not when
' something inside a nested report or array changes.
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
    Partial Public Class PropertyDataItem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private dataSourceField As String
        
        ''' <summary>
        ''' Stays Nothing when the Messages wrapper is absent from the input, while an empty wrapper
        ''' yields an empty array. Code that iterates it has to handle both.
        ''' </summary>
        Private messagesField() As NarrativeARecordReport
        
        Private riskAddressField As AddressType
        
        Private propertyAttributesField As PropertyAttributesReport
        
        Private propertyCharacteristicsField() As PropertyCharacteristicRecordReport
        
        ''' <summary>
        ''' Each item is a MortgageRecordReport with its own PropertyChanged event. A listener on
        ''' this object hears only when the array itself is replaced, not when a mortgage's
        ''' properties change.
        ''' </summary>
        Private mortgagesField() As MortgageRecordReport
        
        Private propertySalesField As PropertySalesInfoRecordReport
        
        Private propertyTaxField As PropertyTaxInfoRecordReport
        
        Private confidenceFactor1Field As ConfidenceFactor1
        
        Private confidenceFactor2Field As ConfidenceFactor2
        
        Public Property DataSource() As String
            Get
                Return Me.dataSourceField
            End Get
            Set
                Me.dataSourceField = value
                Me.RaisePropertyChanged("DataSource")
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as a Messages element holding one NarrativeA child per item. IsNullable False
        ''' means items are not written with xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("NarrativeA", IsNullable:=false)>  _
        Public Property Messages() As NarrativeARecordReport()
            Get
                Return Me.messagesField
            End Get
            Set
                ' Stores the array reference as given, so later changes made through the caller's
                ' reference show up here without raising PropertyChanged.
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property
        
        Public Property RiskAddress() As AddressType
            Get
                Return Me.riskAddressField
            End Get
            Set
                Me.riskAddressField = value
                Me.RaisePropertyChanged("RiskAddress")
            End Set
        End Property
        
        Public Property PropertyAttributes() As PropertyAttributesReport
            Get
                Return Me.propertyAttributesField
            End Get
            Set
                Me.propertyAttributesField = value
                Me.RaisePropertyChanged("PropertyAttributes")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as a PropertyCharacteristics wrapper with one PropertyCharacteristic child per
        ''' item, under the same IsNullable rule as Messages.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("PropertyCharacteristic", IsNullable:=false)>  _
        Public Property PropertyCharacteristics() As PropertyCharacteristicRecordReport()
            Get
                Return Me.propertyCharacteristicsField
            End Get
            Set
                Me.propertyCharacteristicsField = value
                Me.RaisePropertyChanged("PropertyCharacteristics")
            End Set
        End Property
        
        ''' <summary>
        ''' Each mortgage is written as a Mortgage child of a Mortgages wrapper element. Renaming
        ''' the item name here changes which input elements bind to this array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Mortgage", IsNullable:=false)>  _
        Public Property Mortgages() As MortgageRecordReport()
            Get
                Return Me.mortgagesField
            End Get
            Set
                Me.mortgagesField = value
                Me.RaisePropertyChanged("Mortgages")
            End Set
        End Property
        
        Public Property PropertySales() As PropertySalesInfoRecordReport
            Get
                Return Me.propertySalesField
            End Get
            Set
                Me.propertySalesField = value
                Me.RaisePropertyChanged("PropertySales")
            End Set
        End Property
        
        Public Property PropertyTax() As PropertyTaxInfoRecordReport
            Get
                Return Me.propertyTaxField
            End Get
            Set
                Me.propertyTaxField = value
                Me.RaisePropertyChanged("PropertyTax")
            End Set
        End Property
        
        Public Property ConfidenceFactor1() As ConfidenceFactor1
            Get
                Return Me.confidenceFactor1Field
            End Get
            Set
                Me.confidenceFactor1Field = value
                Me.RaisePropertyChanged("ConfidenceFactor1")
            End Set
        End Property
        
        Public Property ConfidenceFactor2() As ConfidenceFactor2
            Get
                Return Me.confidenceFactor2Field
            End Get
            Set
                Me.confidenceFactor2Field = value
                Me.RaisePropertyChanged("ConfidenceFactor2")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same notification pattern as the other report classes: one event per assignment,
            ' named by the literal property string.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
