' Holds one described part of a property for XML exchange through XmlSerializer. Its members mix
' free strings, code-and-description string pairs, a three-state indicator and four unsigned
' numbers. Each unsigned number has an XmlIgnore'd Specified flag that decides whether its element
' is written and records whether it was read. The indicator starts at Unknown and is omitted while
' it stays there. Every setter, including those of the Specified flags, stores its value and then
' raises PropertyChanged with the property's name.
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
    Partial Public Class PropertyDescriptionRecordPartReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private classificationField As String
        
        Private propertyDescField As String
        
        ''' <summary>
        ''' UInteger holds 0 to 4294967295. A negative or fractional value in the input makes
        ''' deserialization throw instead of storing a value.
        ''' </summary>
        Private propertyAdditionValueField As UInteger
        
        ''' <summary>
        ''' False by default, and PropertyAdditionValue is written only while this is True. Example:
        ''' a value of 0 with the flag True writes a 0 element, while the same value with the flag
        ''' False writes nothing.
        ''' </summary>
        Private propertyAdditionValueFieldSpecified As Boolean
        
        Private propertyAdditionQualityField As String
        
        ''' <summary>
        ''' Nothing ties a description to its code. Each string is stored independently, so changing
        ''' PropertyAdditionQuality leaves this description as it was.
        ''' </summary>
        Private propertyAdditionQualityDescField As String
        
        Private propertyAdditionConditionField As String
        
        ''' <summary>
        ''' Set independently of PropertyAdditionCondition in the same way.
        ''' </summary>
        Private propertyAdditionConditionDescField As String
        
        ''' <summary>
        ''' Must stay equal to the DefaultValue on LivingAreaIndicator. When the element is missing
        ''' on read, this initializer is what the property reports.
        ''' </summary>
        Private livingAreaIndicatorField As TriStateBoolean = TriStateBoolean.Unknown
        
        Private ercValueField As UInteger
        
        Private ercValueFieldSpecified As Boolean
        
        ''' <summary>
        ''' LowErcValue, ErcValue and HighErcValue are each stored as given, with no check against
        ''' the others.
        ''' </summary>
        Private lowErcValueField As UInteger
        
        ''' <summary>
        ''' Each of the three values has its own flag, so any subset can be present. Example: input
        ''' holding only the high element leaves LowErcValue and ErcValue at 0 with both flags
        ''' False, and HighErcValueSpecified True.
        ''' </summary>
        Private lowErcValueFieldSpecified As Boolean
        
        Private highErcValueField As UInteger
        
        Private highErcValueFieldSpecified As Boolean
        
        Public Property Classification() As String
            Get
                Return Me.classificationField
            End Get
            Set
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property
        
        Public Property PropertyDesc() As String
            Get
                Return Me.propertyDescField
            End Get
            Set
                Me.propertyDescField = value
                Me.RaisePropertyChanged("PropertyDesc")
            End Set
        End Property
        
        Public Property PropertyAdditionValue() As UInteger
            Get
                Return Me.propertyAdditionValueField
            End Get
            Set
                Me.propertyAdditionValueField = value
                Me.RaisePropertyChanged("PropertyAdditionValue")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML. The serializer still pairs it with
        ''' PropertyAdditionValue by the Specified suffix, so both names must change together.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PropertyAdditionValueSpecified() As Boolean
            Get
                Return Me.propertyAdditionValueFieldSpecified
            End Get
            Set
                Me.propertyAdditionValueFieldSpecified = value
                Me.RaisePropertyChanged("PropertyAdditionValueSpecified")
            End Set
        End Property
        
        Public Property PropertyAdditionQuality() As String
            Get
                Return Me.propertyAdditionQualityField
            End Get
            Set
                Me.propertyAdditionQualityField = value
                Me.RaisePropertyChanged("PropertyAdditionQuality")
            End Set
        End Property
        
        Public Property PropertyAdditionQualityDesc() As String
            Get
                Return Me.propertyAdditionQualityDescField
            End Get
            Set
                Me.propertyAdditionQualityDescField = value
                Me.RaisePropertyChanged("PropertyAdditionQualityDesc")
            End Set
        End Property
        
        Public Property PropertyAdditionCondition() As String
            Get
                Return Me.propertyAdditionConditionField
            End Get
            Set
                Me.propertyAdditionConditionField = value
                Me.RaisePropertyChanged("PropertyAdditionCondition")
            End Set
        End Property
        
        Public Property PropertyAdditionConditionDesc() As String
            Get
                Return Me.propertyAdditionConditionDescField
            End Get
            Set
                Me.propertyAdditionConditionDescField = value
                Me.RaisePropertyChanged("PropertyAdditionConditionDesc")
            End Set
        End Property
        
        ''' <summary>
        ''' With DefaultValue Unknown, the serializer writes this element only for a definite value.
        ''' </summary>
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
        
        Public Property ErcValue() As UInteger
            Get
                Return Me.ercValueField
            End Get
            Set
                Me.ercValueField = value
                Me.RaisePropertyChanged("ErcValue")
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning ErcValue does not set this flag. Code that builds a part must set both for the
        ''' value to be serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ErcValueSpecified() As Boolean
            Get
                Return Me.ercValueFieldSpecified
            End Get
            Set
                Me.ercValueFieldSpecified = value
                Me.RaisePropertyChanged("ErcValueSpecified")
            End Set
        End Property
        
        Public Property LowErcValue() As UInteger
            Get
                Return Me.lowErcValueField
            End Get
            Set
                Me.lowErcValueField = value
                Me.RaisePropertyChanged("LowErcValue")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LowErcValueSpecified() As Boolean
            Get
                Return Me.lowErcValueFieldSpecified
            End Get
            Set
                Me.lowErcValueFieldSpecified = value
                Me.RaisePropertyChanged("LowErcValueSpecified")
            End Set
        End Property
        
        Public Property HighErcValue() As UInteger
            Get
                Return Me.highErcValueField
            End Get
            Set
                Me.highErcValueField = value
                Me.RaisePropertyChanged("HighErcValue")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property HighErcValueSpecified() As Boolean
            Get
                Return Me.highErcValueFieldSpecified
            End Get
            Set
                Me.highErcValueFieldSpecified = value
                Me.RaisePropertyChanged("HighErcValueSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Fires once per assignment, even when the value is unchanged. It is harmless when no
            ' handler is attached.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
