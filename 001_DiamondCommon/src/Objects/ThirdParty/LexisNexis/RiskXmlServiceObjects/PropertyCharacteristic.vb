' Pairs a list of inquiry characteristics with a unit number as an XML type in the ruleplan
' namespace, raising PropertyChanged from each setter.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0")>
    <DebuggerStepThrough()>
    <System.ComponentModel.DesignerCategory("code")>
    <XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class PropertyCharacteristic
        Implements System.ComponentModel.INotifyPropertyChanged

        Private inquiryCharacteristicField() As InquiryCharacteristic

        Private unitNumberField As String

        ''' <summary>
        ''' Each entry becomes a repeated InquiryCharacteristic element with no wrapper, written
        ''' before UnitNumber because of Order 0. The setter keeps the caller's array reference.
        ''' </summary>
        <XmlElement("InquiryCharacteristic", Order:=0)>
        Public Property InquiryCharacteristic() As InquiryCharacteristic()
            Get
                Return Me.inquiryCharacteristicField
            End Get
            Set(ByVal value() As InquiryCharacteristic)
                Me.inquiryCharacteristicField = value
                Me.RaisePropertyChanged("InquiryCharacteristic")
            End Set
        End Property

        ''' <summary>
        ''' Stored as text with the nonNegativeInteger schema type, so 0 is allowed in form, but
        ''' nothing here parses or checks it. Order is required because the other element uses it.
        ''' </summary>
        <XmlElement(DataType:="nonNegativeInteger", Order:=1)>
        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set(ByVal value As String)
                Me.unitNumberField = value
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
