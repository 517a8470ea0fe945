' Holds a postal address as five plain strings that XmlSerializer reads and writes through the
' public properties. Each setter first stores the value and then calls RaisePropertyChanged with
' the property's name, so listeners hear about every assignment, even one that repeats the current
' value. Nothing here validates, trims or normalizes the text.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' The XmlType namespace puts this type's elements in the ruleplan namespace. XML whose
    ''' elements use another namespace will not match them, and the matching properties stay
    ''' Nothing.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class InsPaymentHistoryAddress
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private streetAddress1Field As String

        Private streetAddress2Field As String

        Private cityField As String

        Private stateField As String

        ''' <summary>
        ''' Zip5 is a String, so leading zeros survive as given. Nothing checks its length or its
        ''' digits.
        ''' </summary>
        Private zip5Field As String

        Public Property StreetAddress1() As String
            Get
                Return Me.streetAddress1Field
            End Get
            Set(value As String)
                Me.streetAddress1Field = value
                ' This literal must match the property name exactly. If the property is renamed
                ' and the string is not, listeners keep watching the old name.
                RaisePropertyChanged("StreetAddress1")
            End Set
        End Property

        Public Property StreetAddress2() As String
            Get
                Return Me.streetAddress2Field
            End Get
            Set(value As String)
                Me.streetAddress2Field = value
                RaisePropertyChanged("StreetAddress2")
            End Set
        End Property

        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set(value As String)
                Me.cityField = value
                RaisePropertyChanged("City")
            End Set
        End Property

        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set(value As String)
                Me.stateField = value
                RaisePropertyChanged("State")
            End Set
        End Property

        Public Property Zip5() As String
            Get
                Return Me.zip5Field
            End Get
            Set(value As String)
                Me.zip5Field = value
                RaisePropertyChanged("Zip5")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so a setter on an object with no
        ''' subscribers only stores the value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
