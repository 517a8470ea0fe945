' Describes one household member for a quote result: a subject identifier, an age with its
' Specified companion, and a gender string. TextForQuoteResult.HouseholdMembers holds these as
' HouseholdMember items. Each setter stores the value and then raises PropertyChanged under the
' property's name.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class TfqHousehold
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' SubjectID is free text, and nothing here checks it for uniqueness among household
        ''' members.
        ''' </summary>
        Private subjectIDField As String

        ''' <summary>
        ''' An Integer defaults to 0, so the value alone cannot tell "age zero" from "age not
        ''' given".
        ''' </summary>
        Private ageField As Integer

        ''' <summary>
        ''' XmlSerializer emits Age only while this is True, and sets it True when an Age element is
        ''' read. For example, Age 0 with the flag False writes nothing, Age 0 with the flag True
        ''' writes 0, and Age 42 with the flag False is still omitted.
        ''' </summary>
        Private ageFieldSpecified As Boolean

        Private genderField As String

        Public Property SubjectID() As String
            Get
                Return Me.subjectIDField
            End Get
            Set(value As String)
                Me.subjectIDField = value
                RaisePropertyChanged("SubjectID")
            End Set
        End Property

        Public Property Age() As Integer
            Get
                Return Me.ageField
            End Get
            Set(value As Integer)
                ' Setting Age leaves AgeSpecified unchanged, so callers set both. Negative or very
                ' large values are stored without a range check.
                Me.ageField = value
                RaisePropertyChanged("Age")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML; the serializer uses it only to decide whether
        ''' Age appears.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property AgeSpecified() As Boolean
            Get
                Return Me.ageFieldSpecified
            End Get
            Set(value As Boolean)
                Me.ageFieldSpecified = value
                RaisePropertyChanged("AgeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Gender is not checked against any fixed set of values.
        ''' </summary>
        Public Property Gender() As String
            Get
                Return Me.genderField
            End Get
            Set(value As String)
                Me.genderField = value
                RaisePropertyChanged("Gender")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
