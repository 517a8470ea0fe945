' Groups report messages into five lists: General, Search, Result, Developed and Supplementary.
' The XML serializer reads and writes each list as a wrapper element named after its property,
' holding Message child elements. All five properties have the same shape. Each has a backing
' array and a getter that hands back that array. Its setter replaces the array and raises
' PropertyChanged with the property's name.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <Serializable>
    <DebuggerStepThrough>
    <GeneratedCode("System.Xml", "4.8.3752.0")>
    <DesignerCategory("code")>
    <XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsClueAutoReportMessages
        Implements INotifyPropertyChanged

        Private generalField() As InsuranceReportMessage

        Private searchField() As InsuranceReportMessage

        Private resultField() As InsuranceReportMessage

        Private developedField() As InsuranceReportMessage

        Private supplementaryField() As InsuranceReportMessage

        ''' <summary>
        ''' With IsNullable:=False, a Nothing entry is not written as an xsi:nil Message element. A
        ''' Nothing array leaves the General wrapper out entirely, so readers must expect Nothing
        ''' after deserialization.
        ''' </summary>
        <XmlArrayItem("Message", IsNullable:=False)>
        Public Property General() As InsuranceReportMessage()
            Get
                Return Me.generalField
            End Get

            Set(value As InsuranceReportMessage())
                ' The caller's array is kept by reference. Later edits to its elements raise no
                ' event; only assigning a new array does.
                Me.generalField = value
                Me.RaisePropertyChanged("General")
            End Set
        End Property

        ''' <summary>
        ''' The item name Message is shared by all five lists, so the wrapper element alone tells
        ''' them apart in the XML.
        ''' </summary>
        <XmlArrayItem("Message", IsNullable:=False)>
        Public Property Search() As InsuranceReportMessage()
            Get
                Return Me.searchField
            End Get

            Set(value As InsuranceReportMessage())
                Me.searchField = value
                Me.RaisePropertyChanged("Search")
            End Set
        End Property

        <XmlArrayItem("Message", IsNullable:=False)>
        Public Property Result() As InsuranceReportMessage()
            Get
                Return Me.resultField
            End Get

            Set(value As InsuranceReportMessage())
                Me.resultField = value
                Me.RaisePropertyChanged("Result")
            End Set
        End Property

        <XmlArrayItem("Message", IsNullable:=False)>
        Public Property Developed() As InsuranceReportMessage()
            Get
                Return Me.developedField
            End Get

            Set(value As InsuranceReportMessage())
                Me.developedField = value
                Me.RaisePropertyChanged("Developed")
            End Set
        End Property

        <XmlArrayItem("Message", IsNullable:=False)>
        Public Property Supplementary() As InsuranceReportMessage()
            Get
                Return Me.supplementaryField
            End Get

            Set(value As InsuranceReportMessage())
                Me.supplementaryField = value
                Me.RaisePropertyChanged("Supplementary")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler _
         Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Every setter in this class funnels through here, passing its own property name as a
        ''' literal string. Renaming a property without updating that string would report the old
        ''' name to listeners.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached. Setting properties during
            ' deserialization therefore only costs the allocation of the event arguments.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
