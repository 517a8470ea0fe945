' Holds serializable data classes for the business part of an XML rules request and response, in
' the insurance rule-plan namespace. BaseBusinessType gathers names, addresses, stakeholder types,
' telephones, identifiers and parameters, and XmlSerializer writes them as child elements in their
' fixed Order values. BusinessName is one entry of its names array. Every property setter stores
' the value and then raises PropertyChanged, so bound views or listeners see each assignment.
Option Strict Off
Option Explicit On

Imports System

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' The XmlInclude attributes let XmlSerializer accept ResultBusiness and Business instances
    ''' wherever this base type is declared, writing an xsi:type so the subtype can be read back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ResultBusiness)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Business))>  _
    Public Class BaseBusinessType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Array fields start as Nothing. XmlSerializer leaves out the wrapper element for a
        ''' Nothing array, but writes an empty wrapper for a zero-length one.
        ''' </summary>
        Private businessNamesField() As BusinessName
        
        Private businessAddressesField() As BusinessAddress
        
        Private stakeHolderTypesField() As StakeHolderType
        
        Private telephonesField() As Telephone
        
        Private fEINField As String
        
        Private dunsNumberField As String
        
        Private parametersField() As BusinessParameterType
        
        ''' <summary>
        ''' Order values 0 to 6 fix the element sequence. Because Order is set on one member, every
        ''' serialized member needs one, so a new property must also get an Order. Each array
        ''' becomes a wrapper element holding repeated BusinessName items, and null entries are not
        ''' written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("BusinessName", IsNullable:=false)>  _
        Public Property BusinessNames() As BusinessName()
            Get
                Return Me.businessNamesField
            End Get
            Set
                Me.businessNamesField = value
                ' This fires on every assignment, even when the same array is assigned again.
                ' Changing an element inside the array raises nothing.
                Me.RaisePropertyChanged("BusinessNames")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute("BusinessAddress", IsNullable:=false)>  _
        Public Property BusinessAddresses() As BusinessAddress()
            Get
                Return Me.businessAddressesField
            End Get
            Set
                Me.businessAddressesField = value
                Me.RaisePropertyChanged("BusinessAddresses")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
         System.Xml.Serialization.XmlArrayItemAttribute("StakeHolderType", IsNullable:=false)>  _
        Public Property StakeHolderTypes() As StakeHolderType()
            Get
                Return Me.stakeHolderTypesField
            End Get
            Set
                Me.stakeHolderTypesField = value
                Me.RaisePropertyChanged("StakeHolderTypes")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Telephone", IsNullable:=false)>  _
        Public Property Telephones() As Telephone()
            Get
                Return Me.telephonesField
            End Get
            Set
                Me.telephonesField = value
                Me.RaisePropertyChanged("Telephones")
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing FEIN or DunsNumber is left out of the XML. An empty string is written as an
        ''' empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property FEIN() As String
            Get
                Return Me.fEINField
            End Get
            Set
                Me.fEINField = value
                Me.RaisePropertyChanged("FEIN")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property DunsNumber() As String
            Get
                Return Me.dunsNumberField
            End Get
            Set
                Me.dunsNumberField = value
                Me.RaisePropertyChanged("DunsNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' Items in this wrapper are named Parameter, not after their type, so readers of the XML
        ''' must use that element name.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=6),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Parameter", IsNullable:=false)>  _
        Public Property Parameters() As BusinessParameterType()
            Get
                Return Me.parametersField
            End Get
            Set
                Me.parametersField = value
                Me.RaisePropertyChanged("Parameters")
            End Set
        End Property
        
        ''' <summary>
        ''' The event is not serialized. Handlers attached before serialization are not carried in
        ''' the XML.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived types can raise changes for their own members. RaiseEvent does
        ''' nothing when no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' AnonymousType means the schema defines this type inline under its BusinessName element, so
    ''' it has no named schema type of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class BusinessName
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private nameField As String
        
        ''' <summary>
        ''' As a value type, Type always has a value and is always written. An unset instance
        ''' serializes the enum's default value rather than omitting the element.
        ''' </summary>
        Private typeField As BusinessNameTypeEnum
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Type() As BusinessNameTypeEnum
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                ' Name and Type each notify separately, so a listener sees two events when both
                ' are set in turn.
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
