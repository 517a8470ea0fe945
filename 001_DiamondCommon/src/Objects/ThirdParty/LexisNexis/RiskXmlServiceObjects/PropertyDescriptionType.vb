' Describes up to two additions to a property, each as a description, value, quality, condition
' and living-area flag, for XML exchange in the ruleplan namespace. The two groups mirror each
' other and take element Order 0 to 4 and 5 to 9, so the first group is always written before the
' second. Every non-string value has a companion Specified flag that XmlSerializer reads to decide
' whether the element is written at all, and XmlIgnore keeps the flags themselves out of the XML.
' Each setter stores its value and then raises PropertyChanged under the property's literal name.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0")>
    <DebuggerStepThrough()>
    <System.ComponentModel.DesignerCategory("code")>
    <XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class PropertyDescriptionType
        Implements System.ComponentModel.INotifyPropertyChanged

        Private description1Field As String

        ''' <summary>
        ''' An Integer cannot be null, so this field alone cannot show whether a value was supplied;
        ''' addValue1FieldSpecified carries that.
        ''' </summary>
        Private addValue1Field As Integer

        Private addValue1FieldSpecified As Boolean

        Private addQuality1Field As QualityCodeType

        Private addQuality1FieldSpecified As Boolean

        Private addCondition1Field As ConditionCodeType

        Private addCondition1FieldSpecified As Boolean

        Private livingAreaIndicator1Field As YesNo

        Private livingAreaIndicator1FieldSpecified As Boolean

        Private description2Field As String

        Private addValue2Field As Integer

        Private addValue2FieldSpecified As Boolean

        Private addQuality2Field As QualityCodeType

        Private addQuality2FieldSpecified As Boolean

        Private addCondition2Field As ConditionCodeType

        Private addCondition2FieldSpecified As Boolean

        Private livingAreaIndicator2Field As YesNo

        Private livingAreaIndicator2FieldSpecified As Boolean

        ''' <summary>
        ''' A null Description1 is simply not written, so the string elements need no Specified
        ''' flag.
        ''' </summary>
        <XmlElement(Order:=0)>
        Public Property Description1() As String
            Get
                Return Me.description1Field
            End Get
            Set(ByVal value As String)
                Me.description1Field = value
                Me.RaisePropertyChanged("Description1")
            End Set
        End Property

        ''' <summary>
        ''' Setting this does not set AddValue1Specified. With the flag still False, assigning
        ''' AddValue1 = 250 produces no AddValue1 element, so callers must set both.
        ''' </summary>
        <XmlElement(Order:=1)>
        Public Property AddValue1() As Integer
            Get
                Return Me.addValue1Field
            End Get
            Set(ByVal value As Integer)
                Me.addValue1Field = value
                Me.RaisePropertyChanged("AddValue1")
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer pairs this with AddValue1 by the name pattern: False omits the element on
        ''' write, and reading XML that contains AddValue1 sets this to True. Renaming either
        ''' property breaks the pairing.
        ''' </summary>
        <XmlIgnore()>
        Public Property AddValue1Specified() As Boolean
            Get
                Return Me.addValue1FieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.addValue1FieldSpecified = value
                Me.RaisePropertyChanged("AddValue1Specified")
            End Set
        End Property

        ''' <summary>
        ''' Whatever value the field holds, including its default, is written only when
        ''' AddQuality1Specified is True.
        ''' </summary>
        <XmlElement(Order:=2)>
        Public Property AddQuality1() As QualityCodeType
            Get
                Return Me.addQuality1Field
            End Get
            Set(ByVal value As QualityCodeType)
                Me.addQuality1Field = value
                Me.RaisePropertyChanged("AddQuality1")
            End Set
        End Property

        <XmlIgnore()>
        Public Property AddQuality1Specified() As Boolean
            Get
                Return Me.addQuality1FieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.addQuality1FieldSpecified = value
                Me.RaisePropertyChanged("AddQuality1Specified")
            End Set
        End Property

        <XmlElement(Order:=3)>
        Public Property AddCondition1() As ConditionCodeType
            Get
                Return Me.addCondition1Field
            End Get
            Set(ByVal value As ConditionCodeType)
                Me.addCondition1Field = value
                Me.RaisePropertyChanged("AddCondition1")
            End Set
        End Property

        ''' <summary>
        ''' Same pairing as AddValue1Specified: a condition is sent only when this flag is True,
        ''' whether or not AddCondition1 was ever assigned.
        ''' </summary>
        <XmlIgnore()>
        Public Property AddCondition1Specified() As Boolean
            Get
                Return Me.addCondition1FieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.addCondition1FieldSpecified = value
                Me.RaisePropertyChanged("AddCondition1Specified")
            End Set
        End Property

        <XmlElement(Order:=4)>
        Public Property LivingAreaIndicator1() As YesNo
            Get
                Return Me.livingAreaIndicator1Field
            End Get
            Set(ByVal value As YesNo)
                Me.livingAreaIndicator1Field = value
                Me.RaisePropertyChanged("LivingAreaIndicator1")
            End Set
        End Property

        ''' <summary>
        ''' Controls LivingAreaIndicator1 the same way, so leaving it False keeps the indicator out
        ''' of the XML even after it is set.
        ''' </summary>
        <XmlIgnore()>
        Public Property LivingAreaIndicator1Specified() As Boolean
            Get
                Return Me.livingAreaIndicator1FieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.livingAreaIndicator1FieldSpecified = value
                Me.RaisePropertyChanged("LivingAreaIndicator1Specified")
            End Set
        End Property

        ''' <summary>
        ''' Order 5 starts the second group. A new element between the groups would mean
        ''' renumbering, because XmlSerializer needs Order on every element of a class once any
        ''' element uses it.
        ''' </summary>
        <XmlElement(Order:=5)>
        Public Property Description2() As String
            Get
                Return Me.description2Field
            End Get
            Set(ByVal value As String)
                Me.description2Field = value
                Me.RaisePropertyChanged("Description2")
            End Set
        End Property

        ''' <summary>
        ''' Mirrors AddValue1: assigning a value leaves AddValue2Specified unchanged. A second-group
        ''' value of 0 and a missing one therefore look alike in the field and differ only by the
        ''' flag.
        ''' </summary>
        <XmlElement(Order:=6)>
        Public Property AddValue2() As Integer
            Get
                Return Me.addValue2Field
            End Get
            Set(ByVal value As Integer)
                Me.addValue2Field = value
                Me.RaisePropertyChanged("AddValue2")
            End Set
        End Property

        <XmlIgnore()>
        Public Property AddValue2Specified() As Boolean
            Get
                Return Me.addValue2FieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.addValue2FieldSpecified = value
                Me.RaisePropertyChanged("AddValue2Specified")
            End Set
        End Property

        <XmlElement(Order:=7)>
        Public Property AddQuality2() As QualityCodeType
            Get
                Return Me.addQuality2Field
            End Get
            Set(ByVal value As QualityCodeType)
                Me.addQuality2Field = value
                Me.RaisePropertyChanged("AddQuality2")
            End Set
        End Property

        ''' <summary>
        ''' Boolean defaults to False, so a newly created object writes no AddQuality2 element until
        ''' this is set to True.
        ''' </summary>
        <XmlIgnore()>
        Public Property AddQuality2Specified() As Boolean
            Get
                Return Me.addQuality2FieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.addQuality2FieldSpecified = value
                Me.RaisePropertyChanged("AddQuality2Specified")
            End Set
        End Property

        <XmlElement(Order:=8)>
        Public Property AddCondition2() As ConditionCodeType
            Get
                Return Me.addCondition2Field
            End Get
            Set(ByVal value As ConditionCodeType)
                Me.addCondition2Field = value
                Me.RaisePropertyChanged("AddCondition2")
            End Set
        End Property

        <XmlIgnore()>
        Public Property AddCondition2Specified() As Boolean
            Get
                Return Me.addCondition2FieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.addCondition2FieldSpecified = value
                Me.RaisePropertyChanged("AddCondition2Specified")
            End Set
        End Property

        <XmlElement(Order:=9)>
        Public Property LivingAreaIndicator2() As YesNo
            Get
                Return Me.livingAreaIndicator2Field
            End Get
            Set(ByVal value As YesNo)
                Me.livingAreaIndicator2Field = value
                Me.RaisePropertyChanged("LivingAreaIndicator2")
            End Set
        End Property

        ''' <summary>
        ''' The last flag of the second group. Each Specified setter raises its own change
        ''' notification, separate from the value it controls.
        ''' </summary>
        <XmlIgnore()>
        Public Property LivingAreaIndicator2Specified() As Boolean
            Get
                Return Me.livingAreaIndicator2FieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.livingAreaIndicator2FieldSpecified = value
                Me.RaisePropertyChanged("LivingAreaIndicator2Specified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' A notification follows every assignment, including flag changes and repeated values.
        ''' With no handler attached, RaiseEvent does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
