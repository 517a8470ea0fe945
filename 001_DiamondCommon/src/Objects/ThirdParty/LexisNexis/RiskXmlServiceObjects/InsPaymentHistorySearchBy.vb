' Holds the search criteria: three name parts, a nested InsPaymentHistoryAddress, a date of birth,
' and SSN and FEIN strings. The address is written as an Address child carrying its own five
' fields, and it is left out when Nothing. Editing a field of the nested address raises that
' address object's PropertyChanged, not this object's, so listeners here see only a change of the
' whole Address reference.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class InsPaymentHistorySearchBy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private firstNameField As String

        Private middleNameField As String

        Private lastNameField As String

        ''' <summary>
        ''' This holds a reference to an address object, so two searches assigned the same instance
        ''' share later edits to it.
        ''' </summary>
        Private addressField As InsPaymentHistoryAddress

        ''' <summary>
        ''' A value type with no Specified flag, so it is always written. An unset date goes out as
        ''' DateTime.MinValue, not as a missing element.
        ''' </summary>
        Private dateOfBirthField As Date

        ''' <summary>
        ''' SSN and FEIN are kept as raw strings with no format or digit check, so dashes or spaces
        ''' pass through as given.
        ''' </summary>
        Private sSNField As String

        Private fEINField As String

        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set(value As String)
                Me.firstNameField = value
                RaisePropertyChanged("FirstName")
            End Set
        End Property

        Public Property MiddleName() As String
            Get
                Return Me.middleNameField
            End Get
            Set(value As String)
                Me.middleNameField = value
                RaisePropertyChanged("MiddleName")
            End Set
        End Property

        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set(value As String)
                Me.lastNameField = value
                RaisePropertyChanged("LastName")
            End Set
        End Property

        Public Property Address() As InsPaymentHistoryAddress
            Get
                Return Me.addressField
            End Get
            Set(value As InsPaymentHistoryAddress)
                Me.addressField = value
                ' The event fires only when a different address object (or Nothing) is assigned.
                RaisePropertyChanged("Address")
            End Set
        End Property

        Public Property DateOfBirth() As Date
            Get
                Return Me.dateOfBirthField
            End Get
            Set(value As Date)
                Me.dateOfBirthField = value
                RaisePropertyChanged("DateOfBirth")
            End Set
        End Property

        Public Property SSN() As String
            Get
                Return Me.sSNField
            End Get
            Set(value As String)
                Me.sSNField = value
                ' Setting SSN raises a notification that carries only the property name, not the
                ' value.
                RaisePropertyChanged("SSN")
            End Set
        End Property

        Public Property FEIN() As String
            Get
                Return Me.fEINField
            End Get
            Set(value As String)
                Me.fEINField = value
                RaisePropertyChanged("FEIN")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
