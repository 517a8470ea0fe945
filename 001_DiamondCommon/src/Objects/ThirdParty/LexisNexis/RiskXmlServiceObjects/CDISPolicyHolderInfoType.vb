' Represents one policy holder within a policy result, serialized in element order 0 to 7, with
' SearchSubject as an XML attribute. The holder's name is a nested Name element, driver's licenses
' are a wrapped list, and classifications repeat as sibling elements without a wrapper.
' SearchSubject uses the Specified pattern: XmlSerializer writes the attribute only when
' SearchSubjectSpecified is True, and it sets that flag when the attribute appears on read.
' Setters assign the field and then raise PropertyChanged with the property name.
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.CodeDom.Compiler

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
    <SerializableAttribute()> _
    <DebuggerStepThroughAttribute()> _
    <DesignerCategoryAttribute("code")> _
    <XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class CDISPolicyHolderInfoType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private subjectUnitNumberField As String

        Private policyHolderNameField As Name

        Private policyFromDateField As Date

        Private policyToDateField As Date

        ''' <summary>
        ''' Birth and policy dates have no Specified flag, so they are always serialized; an
        ''' unassigned one is emitted as DateTime.MinValue.
        ''' </summary>
        Private birthDateField As Date

        Private sSNField As String

        Private driversLicensesField() As DriversLicense

        Private classificationField() As CDISClassificationType

        Private searchSubjectField As Boolean

        ''' <summary>
        ''' Tracks whether searchSubjectField holds a real value; because a Boolean defaults to
        ''' False, an unset SearchSubject could not otherwise be told apart from an explicit False.
        ''' </summary>
        Private searchSubjectFieldSpecified As Boolean

        ''' <summary>
        ''' Although it is declared ahead of the properties, this is the same event that every
        ''' setter raises through RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        <XmlElementAttribute(Order:=0)> _
        Public Property SubjectUnitNumber() As String
            Get
                Return Me.subjectUnitNumberField
            End Get
            Set(ByVal value As String)
                Me.subjectUnitNumberField = value
                Me.RaisePropertyChanged("SubjectUnitNumber")
            End Set
        End Property

        <XmlElementAttribute(Order:=1)> _
        Public Property PolicyHolderName() As Name
            Get
                Return Me.policyHolderNameField
            End Get
            Set(ByVal value As Name)
                Me.policyHolderNameField = value
                Me.RaisePropertyChanged("PolicyHolderName")
            End Set
        End Property

        <XmlElementAttribute(Order:=2)> _
        Public Property PolicyFromDate() As Date
            Get
                Return Me.policyFromDateField
            End Get
            Set(ByVal value As Date)
                Me.policyFromDateField = value
                Me.RaisePropertyChanged("PolicyFromDate")
            End Set
        End Property

        <XmlElementAttribute(Order:=3)> _
        Public Property PolicyToDate() As Date
            Get
                Return Me.policyToDateField
            End Get
            Set(ByVal value As Date)
                Me.policyToDateField = value
                Me.RaisePropertyChanged("PolicyToDate")
            End Set
        End Property

        <XmlElementAttribute(Order:=4)> _
        Public Property BirthDate() As Date
            Get
                Return Me.birthDateField
            End Get
            Set(ByVal value As Date)
                Me.birthDateField = value
                Me.RaisePropertyChanged("BirthDate")
            End Set
        End Property

        <XmlElementAttribute(Order:=5)> _
        Public Property SSN() As String
            Get
                Return Me.sSNField
            End Get
            Set(ByVal value As String)
                Me.sSNField = value
                Me.RaisePropertyChanged("SSN")
            End Set
        End Property

        ''' <summary>
        ''' DriversLicenses writes a wrapper element with one DriversLicense child per entry; the
        ''' item type is named explicitly and matches the array's element type.
        ''' </summary>
        <XmlArrayAttribute(Order:=6),  _
         XmlArrayItemAttribute("DriversLicense", GetType(DriversLicense), IsNullable:=false)> _
        Public Property DriversLicenses() As DriversLicense()
            Get
                Return Me.driversLicensesField
            End Get
            Set(ByVal value As DriversLicense())
                Me.driversLicensesField = value
                Me.RaisePropertyChanged("DriversLicenses")
            End Set
        End Property

        ''' <summary>
        ''' Unlike DriversLicenses, Classification has no wrapper: each array entry becomes its own
        ''' Classification element placed directly in the holder at position 7, and a null array
        ''' writes none.
        ''' </summary>
        <XmlElementAttribute("Classification", Order:=7)> _
        Public Property Classification() As CDISClassificationType()
            Get
                Return Me.classificationField
            End Get
            Set(ByVal value As CDISClassificationType())
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property

        ''' <summary>
        ''' Setting SearchSubject does not set SearchSubjectSpecified, so callers must set both or
        ''' the attribute is left out on write.
        ''' </summary>
        <XmlAttributeAttribute()> _
        Public Property SearchSubject() As Boolean
            Get
                Return Me.searchSubjectField
            End Get
            Set(ByVal value As Boolean)
                Me.searchSubjectField = value
                Me.RaisePropertyChanged("SearchSubject")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML itself; the serializer consults it only to
        ''' decide whether SearchSubject is written.
        ''' </summary>
        <XmlIgnoreAttribute()> _
        Public Property SearchSubjectSpecified() As Boolean
            Get
                Return Me.searchSubjectFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.searchSubjectFieldSpecified = value
                Me.RaisePropertyChanged("SearchSubjectSpecified")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
