' Reports the vehicle identification status, the number of VINs developed and any messages, as an
' inline element of the summary. Status and StatusSpecified work as a pair. NumberOfDevelopedVIN
' keeps its count as text, in the same way as the driver discovery report.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class DataprefillSummaryTypeVehicleIdentificationReport
        Inherits Object
        Implements INotifyPropertyChanged

        Private statusField As AutoDataPrefillVINStatus

        ''' <summary>
        ''' Backs StatusSpecified. It starts as False, so a new object writes no Status element
        ''' until a caller sets it to True.
        ''' </summary>
        Private statusFieldSpecified As Boolean

        Private numberOfDevelopedVINField As String

        Private messagesField() As InsuranceReportMessage

        ''' <summary>
        ''' Assigning Status leaves StatusSpecified unchanged, so callers building a request must
        ''' set both. After reading, StatusSpecified being False means the element was absent, not
        ''' that it held the default value.
        ''' </summary>
        <XmlElement(Order:=0)>
        Public Property Status() As AutoDataPrefillVINStatus
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As AutoDataPrefillVINStatus)
                Me.statusField = value
                RaisePropertyChanged("Status")
            End Set
        End Property

        <XmlIgnore()>
        Public Property StatusSpecified() As Boolean
            Get
                Return Me.statusFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.statusFieldSpecified = value
                RaisePropertyChanged("StatusSpecified")
            End Set
        End Property

        ''' <summary>
        ''' The value is held as text under the nonNegativeInteger schema type. A value such as "3"
        ''' needs parsing before use, and nothing here rejects a negative or non-numeric string.
        ''' </summary>
        <XmlElement(DataType:="nonNegativeInteger", Order:=1)>
        Public Property NumberOfDevelopedVIN() As String
            Get
                Return Me.numberOfDevelopedVINField
            End Get
            Set(ByVal value As String)
                Me.numberOfDevelopedVINField = value
                RaisePropertyChanged("NumberOfDevelopedVIN")
            End Set
        End Property

        ''' <summary>
        ''' Order 2 keeps Messages after the count. A Nothing array leaves out the Messages wrapper.
        ''' </summary>
        <XmlArray(Order:=2),
         XmlArrayItem("Message", IsNullable:=False)>
        Public Property Messages() As InsuranceReportMessage()
            Get
                Return Me.messagesField
            End Get
            Set(ByVal value As InsuranceReportMessage())
                Me.messagesField = value
                RaisePropertyChanged("Messages")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
