' Holds the request objects for an IDCompass inquiry, shaped for XML serialization under the
' ruleplan namespace. InquiryIDCompass holds a search-by object and an OptionId. The search-by
' object holds a Subjects wrapper, and that wrapper holds one Subject of IdentificationType. Each
' setter raises PropertyChanged on its own object only.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

  <Serializable()>
  <DebuggerStepThrough()>
  <DesignerCategory("code")>
  <XmlType(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
  <GeneratedCode("System.Xml", "4.8.3752.0")>
  Public Class InquiryIDCompass
    Inherits Object
    Implements INotifyPropertyChanged

#Region " Info "

    Private searchByField As InquiryIDCompassSearchBy


    Private optionIdField As IdentificationType


#End Region

#Region " Properties "

    ''' <summary>
    ''' Unlike the neighbouring classes, SearchBy and OptionId have no XmlElement attribute. Their
    ''' element names default to the property names, and no explicit Order fixes their position.
    ''' </summary>
    Public Property SearchBy() As InquiryIDCompassSearchBy
      Get
        Return Me.searchByField
      End Get
      Set(value As InquiryIDCompassSearchBy)
        Me.searchByField = value
        Me.RaisePropertyChanged("SearchBy")
      End Set
    End Property

    ''' <summary>
    ''' OptionId reuses IdentificationType, the same type that carries the subject, so one
    ''' identification structure serves both roles.
    ''' </summary>
    Public Property OptionId() As IdentificationType
      Get
        Return Me.optionIdField
      End Get
      Set(value As IdentificationType)
        Me.optionIdField = value
        Me.RaisePropertyChanged("OptionId")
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

  ''' <summary>
  ''' This is a named type in the ruleplan namespace, not anonymous. Its single Subjects member has
  ''' Order 0 and is left out of the XML when null.
  ''' </summary>
  <Serializable()>
  <DebuggerStepThrough()>
  <DesignerCategory("code")>
  <XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
  <GeneratedCode("System.Xml", "4.8.3752.0")>
  Public Class InquiryIDCompassSearchBy
    Inherits Object
    Implements INotifyPropertyChanged

#Region " Info "

    Private subjectsField As InquiryIDCompassSearchBySubjects


#End Region

#Region " Properties "

    <XmlElement(Order:=0)>
    Public Property Subjects() As InquiryIDCompassSearchBySubjects
      Get
        Return Me.subjectsField
      End Get
      Set(value As InquiryIDCompassSearchBySubjects)
        Me.subjectsField = value
        Me.RaisePropertyChanged("Subjects")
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
  Public Class InquiryIDCompassSearchBySubjects
    Inherits Object
    Implements INotifyPropertyChanged

#Region " Info "

    ''' <summary>
    ''' Although the wrapper class is named Subjects, it holds exactly one Subject and not a
    ''' collection. Reaching the identification therefore takes three steps: SearchBy, then
    ''' Subjects, then Subject.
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
