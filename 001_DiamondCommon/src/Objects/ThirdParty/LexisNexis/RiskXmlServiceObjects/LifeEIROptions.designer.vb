Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class LifeEIROptions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private reportCodeField As String
        
        Private reportTypeField As String
        
        Private reportUsageField As String
        
        Private lifeEIROptionIdField As String
        
        '''<remarks/>
        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
        Public Property LifeEIROptionId() As String
            Get
                Return Me.lifeEIROptionIdField
            End Get
            Set
                Me.lifeEIROptionIdField = value
                Me.RaisePropertyChanged("LifeEIROptionId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
