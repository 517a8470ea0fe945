' Holds one policy holder's details for XML exchange: the holder's name, the policy period dates,
' birth date, SSN, driver's licenses, classifications and a search-subject flag. Each property
' setter stores the value in its private backing field and then calls RaisePropertyChanged, so
' listeners see every assignment. PolicyInfoType.PolicyHolders holds arrays of these objects.
' XmlSerializer reads and writes them using the element order and the attribute mapping declared
' on each property.
Option Strict On
Option Explicit On


Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class CDFPolicyHolderInfoType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private policyHolderNameField As Name
    
    ''' <summary>
    ''' The date fields have no Specified companion. An unset date keeps its default of
    ''' Date.MinValue and is still written to the XML.
    ''' </summary>
    Private policyFromDateField As [Date]
    
    Private policyToDateField As [Date]
    
    Private birthDateField As [Date]
    
    Private sSNField As String
    
    Private driversLicensesField() As DriversLicense
    
    Private classificationField() As CDFClassificationType
    
    Private searchSubjectField As Boolean
    
    ''' <summary>
    ''' Backs SearchSubjectSpecified. While this is False the serializer leaves out the
    ''' SearchSubject attribute, even if SearchSubject was set to True.
    ''' </summary>
    Private searchSubjectFieldSpecified As Boolean
    
    ''' <summary>
    ''' Every element-mapped property in this class has an Order value from 0 to 6. If a new element
    ''' member is added without an Order, XmlSerializer rejects the type, so new members must get
    ''' the next number.
    ''' </summary>
    <XmlElement(Order:=0)>  _
    Public Property PolicyHolderName() As Name
        Get
            Return Me.policyHolderNameField
        End Get
        Set
            Me.policyHolderNameField = value
            Me.RaisePropertyChanged("PolicyHolderName")
        End Set
    End Property
    
    <XmlElement(Order:=1)>  _
    Public Property PolicyFromDate() As [Date]
        Get
            Return Me.policyFromDateField
        End Get
        Set
            Me.policyFromDateField = value
            Me.RaisePropertyChanged("PolicyFromDate")
        End Set
    End Property
    
    <XmlElement(Order:=2)>  _
    Public Property PolicyToDate() As [Date]
        Get
            Return Me.policyToDateField
        End Get
        Set
            Me.policyToDateField = value
            Me.RaisePropertyChanged("PolicyToDate")
        End Set
    End Property
    
    <XmlElement(Order:=3)>  _
    Public Property BirthDate() As [Date]
        Get
            Return Me.birthDateField
        End Get
        Set
            Me.birthDateField = value
            Me.RaisePropertyChanged("BirthDate")
        End Set
    End Property
    
    <XmlElement(Order:=4)>  _
    Public Property SSN() As String
        Get
            Return Me.sSNField
        End Get
        Set
            Me.sSNField = value
            Me.RaisePropertyChanged("SSN")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlArray writes the licenses inside a DriversLicenses wrapper element, with one
    ''' DriversLicense child for each entry. A Nothing array writes no wrapper at all.
    ''' </summary>
    <XmlArray(Order:=5),  _
     XmlArrayItem("DriversLicense", GetType(DriversLicense), IsNullable:=false)>  _
    Public Property DriversLicenses() As DriversLicense()
        Get
            Return Me.driversLicensesField
        End Get
        Set
            Me.driversLicensesField = value
            Me.RaisePropertyChanged("DriversLicenses")
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike DriversLicenses, XmlElement writes each classification as a sibling Classification
    ''' element with no wrapper. Two entries give two Classification elements directly under the
    ''' policy holder.
    ''' </summary>
    <XmlElement("Classification", Order:=6)>  _
    Public Property Classification() As CDFClassificationType()
        Get
            Return Me.classificationField
        End Get
        Set
            Me.classificationField = value
            Me.RaisePropertyChanged("Classification")
        End Set
    End Property
    
    <XmlAttribute()>  _
    Public Property SearchSubject() As Boolean
        Get
            Return Me.searchSubjectField
        End Get
        Set
            Me.searchSubjectField = value
            Me.RaisePropertyChanged("SearchSubject")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML. The serializer sets it to True when it reads a
    ''' SearchSubject attribute, but callers must set it themselves before writing.
    ''' </summary>
    <XmlIgnore()>  _
    Public Property SearchSubjectSpecified() As Boolean
        Get
            Return Me.searchSubjectFieldSpecified
        End Get
        Set
            Me.searchSubjectFieldSpecified = value
            Me.RaisePropertyChanged("SearchSubjectSpecified")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raised after the field is stored, whether or not the value changed. The literal name must be
    ''' kept in step if a property is renamed. With no subscribers, RaiseEvent does nothing.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
