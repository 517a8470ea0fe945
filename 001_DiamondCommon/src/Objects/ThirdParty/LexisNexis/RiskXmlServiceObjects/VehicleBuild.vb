' Holds the request objects for a vehicle build inquiry. InquiryVehicleBuild holds one
' VehicleBuildSearchBy, and that object holds an array of IdentificationType entries. The entries
' serialize as a Vehicles element that contains one Vehicle element per entry, under the ruleplan
' namespace. Both classes raise PropertyChanged only when a property is replaced.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

  <Serializable()>
  <DebuggerStepThrough()>
  <DesignerCategory("code")>
  <XmlType(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
  <GeneratedCode("System.Xml", "4.8.3752.0")>
  Public Class InquiryVehicleBuild
    Inherits Object
    Implements INotifyPropertyChanged

#Region " Info "

    Private searchByField As VehicleBuildSearchBy


#End Region

#Region " Properties "

    <XmlElement(Order:=0)>
    Public Property SearchBy() As VehicleBuildSearchBy
      Get
        Return Me.searchByField
      End Get
      Set(value As VehicleBuildSearchBy)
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

  <Serializable()>
  <DebuggerStepThrough()>
  <DesignerCategory("code")>
  <XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
  <GeneratedCode("System.Xml", "4.8.3752.0")>
  Public Class VehicleBuildSearchBy
    Inherits Object
    Implements INotifyPropertyChanged

#Region " Info "

    Private vehiclesField As IdentificationType()


#End Region

#Region " Properties "

    ''' <summary>
    ''' XmlArray plus XmlArrayItem write this property as a Vehicles wrapper with one Vehicle child
    ''' per entry. For example, a three-item array gives three Vehicle elements. A null array leaves
    ''' out the wrapper, and IsNullable:=False means null entries are not written as nil elements.
    ''' </summary>
    <XmlArray(Order:=0)>
    <XmlArrayItem("Vehicle", IsNullable:=False)>
    Public Property Vehicles() As IdentificationType()
      Get
        Return Me.vehiclesField
      End Get
      Set(value As IdentificationType())
        ' The array reference is stored as given, not copied. Replacing one of its entries later
        ' changes what gets serialized but raises no PropertyChanged.
        Me.vehiclesField = value
        Me.RaisePropertyChanged("Vehicles")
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
