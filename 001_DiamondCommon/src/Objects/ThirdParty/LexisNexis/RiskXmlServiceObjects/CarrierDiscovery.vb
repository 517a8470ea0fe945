' Holds the request objects for a carrier discovery inquiry, shaped for XML serialization under
' the ruleplan namespace. InquiryCarrierDiscovery holds a company number and a
' CarrierDiscoverySearchBy. That object holds a VIN search wrapper, a subject search wrapper, a
' DOL value and four text options. Each wrapper holds one value. The Order on each XmlElement
' fixes the element sequence when the tree is serialized, and XmlSerializer leaves out reference
' members that are null. Each class raises only its own PropertyChanged, so an assignment inside a
' child object is never reported by its parent.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

  ''' <summary>
  ''' AnonymousType:=True keeps this class's name out of the XML type system, so it serializes only
  ''' as the inline content of the element that holds it.
  ''' </summary>
  <Serializable()>
  <DebuggerStepThrough()>
  <DesignerCategory("code")>
  <XmlType(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
  <GeneratedCode("System.Xml", "4.8.3752.0")>
  Public Class InquiryCarrierDiscovery
    Inherits Object
    Implements INotifyPropertyChanged

#Region " Info "

    Private companyNumberField As String

    Private searchByField As CarrierDiscoverySearchBy


#End Region

#Region " Properties "

    ''' <summary>
    ''' Order values 0 and 1 put CompanyNumber before SearchBy in the output. XmlSerializer requires
    ''' Order on every serialized member of a class once any member uses it, so a new property here
    ''' needs an Order as well.
    ''' </summary>
    <XmlElement(Order:=0)>
    Public Property CompanyNumber() As String
      Get
        Return Me.companyNumberField
      End Get
      Set(value As String)
        Me.companyNumberField = value
        ' The event fires on every assignment, even when the new value equals the old one, because
        ' the setter does no comparison first.
        Me.RaisePropertyChanged("CompanyNumber")
      End Set
    End Property

    <XmlElement(Order:=1)>
    Public Property SearchBy() As CarrierDiscoverySearchBy
      Get
        Return Me.searchByField
      End Get
      Set(value As CarrierDiscoverySearchBy)
        Me.searchByField = value
        Me.RaisePropertyChanged("SearchBy")
      End Set
    End Property

#End Region

#Region " INotifyPropertyChanged Implementation "

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises the PropertyChanged event
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)

      ' RaiseEvent does nothing when no handler is attached, so a bare object can be built and
      ' serialized without subscribers.
      RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

    End Sub

#End Region

  End Class

  ''' <summary>
  ''' Unlike the other classes in this group, this one is not marked anonymous, so it is a named
  ''' type in the ruleplan namespace.
  ''' </summary>
  <Serializable()>
  <DebuggerStepThrough()>
  <DesignerCategory("code")>
  <XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
  <GeneratedCode("System.Xml", "4.8.3752.0")>
  Public Class CarrierDiscoverySearchBy
    Inherits Object
    Implements INotifyPropertyChanged

#Region " Info "

    ''' <summary>
    ''' VinSearch and SubjectSearch are independent fields, and nothing here stops a caller from
    ''' setting both or neither. Whichever ones are non-null are written, VinSearch first because of
    ''' its lower Order.
    ''' </summary>
    Private vinSearchField As CarrierDiscoverySearchByVinSearch

    Private subjectSearchField As CarrierDiscoverySearchBySubjectSearch

    Private dOLField As PrecisionDateTime

    ''' <summary>
    ''' Enhanced, DolFilter, PartialHitPct and PercentHitFee are plain strings that are never parsed
    ''' or checked. Whatever text is assigned, for example "50" for PartialHitPct, is written
    ''' verbatim as element content.
    ''' </summary>
    Private enhancedField As String

    Private dolFilterField As String

    Private partialHitPctField As String

    Private percentHitFeeField As String


#End Region

#Region " Properties "

    <XmlElement(Order:=0)>
    Public Property VinSearch() As CarrierDiscoverySearchByVinSearch
      Get
        Return Me.vinSearchField
      End Get
      Set(value As CarrierDiscoverySearchByVinSearch)
        Me.vinSearchField = value
        Me.RaisePropertyChanged("VinSearch")
      End Set
    End Property

    <XmlElement(Order:=1)>
    Public Property SubjectSearch() As CarrierDiscoverySearchBySubjectSearch
      Get
        Return Me.subjectSearchField
      End Get
      Set(value As CarrierDiscoverySearchBySubjectSearch)
        Me.subjectSearchField = value
        Me.RaisePropertyChanged("SubjectSearch")
      End Set
    End Property

    <XmlElement(Order:=2)>
    Public Property DOL() As PrecisionDateTime
      Get
        ' The getter returns the stored PrecisionDateTime reference itself. Changing its members
        ' afterwards raises no PropertyChanged here.
        Return Me.dOLField
      End Get
      Set(value As PrecisionDateTime)
        Me.dOLField = value
        Me.RaisePropertyChanged("DOL")
      End Set
    End Property

    <XmlElement(Order:=3)>
    Public Property Enhanced() As String
      Get
        Return Me.enhancedField
      End Get
      Set(value As String)
        Me.enhancedField = value
        Me.RaisePropertyChanged("Enhanced")
      End Set
    End Property

    <XmlElement(Order:=4)>
    Public Property DolFilter() As String
      Get
        Return Me.dolFilterField
      End Get
      Set(value As String)
        Me.dolFilterField = value
        Me.RaisePropertyChanged("DolFilter")
      End Set
    End Property

    <XmlElement(Order:=5)>
    Public Property PartialHitPct() As String
      Get
        Return Me.partialHitPctField
      End Get
      Set(value As String)
        Me.partialHitPctField = value
        Me.RaisePropertyChanged("PartialHitPct")
      End Set
    End Property

    <XmlElement(Order:=6)>
    Public Property PercentHitFee() As String
      Get
        Return Me.percentHitFeeField
      End Get
      Set(value As String)
        Me.percentHitFeeField = value
        Me.RaisePropertyChanged("PercentHitFee")
      End Set
    End Property

#End Region

#Region " INotifyPropertyChanged Implementation "

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises the PropertyChanged event
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)

      RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

    End Sub

#End Region

  End Class

  <Serializable()>
  <DebuggerStepThrough()>
  <DesignerCategory("code")>
  <XmlType(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
  <GeneratedCode("System.Xml", "4.8.3752.0")>
  Public Class CarrierDiscoverySearchByVinSearch
    Inherits Object
    Implements INotifyPropertyChanged

#Region " Info "

    ''' <summary>
    ''' The VIN is kept as raw text with no length or format check, so any validation has to happen
    ''' before assignment.
    ''' </summary>
    Private vinField As String


#End Region

#Region " Properties "

    <XmlElement(Order:=0)>
    Public Property Vin() As String
      Get
        Return Me.vinField
      End Get
      Set(value As String)
        Me.vinField = value
        Me.RaisePropertyChanged("Vin")
      End Set
    End Property

#End Region

#Region " INotifyPropertyChanged Implementation "

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises the PropertyChanged event
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)

      RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

    End Sub

#End Region

  End Class

  <Serializable()>
  <DebuggerStepThrough()>
  <DesignerCategory("code")>
  <XmlType(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
  <GeneratedCode("System.Xml", "4.8.3752.0")>
  Public Class CarrierDiscoverySearchBySubjectSearch
    Inherits Object
    Implements INotifyPropertyChanged

#Region " Info "

    ''' <summary>
    ''' This wrapper carries a single IdentificationType. It appears as a Subject element nested
    ''' inside SubjectSearch, one level below CarrierDiscoverySearchBy.
    ''' </summary>
    Private subjectField As IdentificationType


#End Region

#Region " Properties "

    <XmlElement(Order:=0)>
    Public Property Subject() As IdentificationType
      Get
        Return Me.subjectField
      End Get
      Set(value As IdentificationType)
        Me.subjectField = value
        Me.RaisePropertyChanged("Subject")
      End Set
    End Property

#End Region

#Region " INotifyPropertyChanged Implementation "

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises the PropertyChanged event
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)

      RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

    End Sub

#End Region

  End Class

End Namespace
