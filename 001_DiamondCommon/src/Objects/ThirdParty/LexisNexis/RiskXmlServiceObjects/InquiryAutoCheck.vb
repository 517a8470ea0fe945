' Wraps an AutoCheck inquiry around a single AutoCheckSearchBy, which serializes as an inline
' element under the ruleplan namespace. Assigning SearchBy raises PropertyChanged, and a null
' value leaves the element out of the output.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

  <Serializable()>
  <DebuggerStepThrough()>
  <DesignerCategory("code")>
  <XmlType(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
  <GeneratedCode("System.Xml", "4.8.3752.0")>
  Public Class InquiryAutoCheck
    Inherits Object
    Implements INotifyPropertyChanged

#Region " Info "

    Private searchByField As AutoCheckSearchBy


#End Region

#Region " Properties "

    ''' <summary>
    ''' Order 0 is the only position used here, so adding a sibling element needs its own Order
    ''' value.
    ''' </summary>
    <XmlElement(Order:=0)>
    Public Property SearchBy() As AutoCheckSearchBy
      Get
        Return Me.searchByField
      End Get
      Set(value As AutoCheckSearchBy)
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

      RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

    End Sub

#End Region

  End Class

End Namespace
