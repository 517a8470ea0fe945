' Holds the result of one mileage check: inspection date, reason and overall result with their
' codes, estimated and actual mileage, and an unusual-activity value, mapped by the XmlSerializer
' to ten ordered elements in the ruleplan namespace. Every setter stores the value and then raises
' PropertyChanged with the property name. The enum-valued UnusualActivity is paired with
' UnusualActivitySpecified, which decides whether it is written and records whether it was read.
' Callers that set UnusualActivity must also set that flag for it to appear in output.
Imports System
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class MileageType
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Kept as text even though the schema type is nonNegativeInteger, so no numeric range is
        ''' enforced here; callers must parse it before comparing or sorting.
        ''' </summary>
        Private groupSequenceNumberField As String

        ''' <summary>
        ''' Date is a value type, so this is never Nothing. An unset date holds Date.MinValue and is
        ''' still written, because there is no matching Specified flag.
        ''' </summary>
        Private inspectionDateField As Date

        Private reasonField As String

        Private reasonCodeField As String

        Private overallResultField As String

        Private overallResultCodeField As String

        ''' <summary>
        ''' Both mileage fields are strings, so arithmetic such as comparing actual with estimated
        ''' mileage needs a parse that can fail on blank or non-numeric text.
        ''' </summary>
        Private estimatedAnnualMileageField As String

        Private actualMileageField As String

        Private unusualActivityField As VmrUnusualActivityEnum

        ''' <summary>
        ''' Defaults to False, so a newly constructed object omits UnusualActivity from output until
        ''' this is set to True.
        ''' </summary>
        Private unusualActivityFieldSpecified As Boolean

        Private unusualActivityCodeField As String

        ''' <summary>
        ''' Order values run from 0 to 9 and fix the element sequence. DataType only labels the
        ''' schema type; the string is written exactly as given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=0)>
        Public Property GroupSequenceNumber() As String
            Get
                Return Me.groupSequenceNumberField
            End Get
            Set(ByVal value As String)
                Me.groupSequenceNumberField = value
                Me.RaisePropertyChanged("GroupSequenceNumber")
            End Set
        End Property

        ''' <summary>
        ''' With no DataType, the Date is written as an xs:dateTime value, time part included.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property InspectionDate() As Date
            Get
                Return Me.inspectionDateField
            End Get
            Set(ByVal value As Date)
                Me.inspectionDateField = value
                Me.RaisePropertyChanged("InspectionDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property Reason() As String
            Get
                Return Me.reasonField
            End Get
            Set(ByVal value As String)
                Me.reasonField = value
                Me.RaisePropertyChanged("Reason")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property ReasonCode() As String
            Get
                Return Me.reasonCodeField
            End Get
            Set(ByVal value As String)
                Me.reasonCodeField = value
                Me.RaisePropertyChanged("ReasonCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property OverallResult() As String
            Get
                Return Me.overallResultField
            End Get
            Set(ByVal value As String)
                Me.overallResultField = value
                Me.RaisePropertyChanged("OverallResult")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
        Public Property OverallResultCode() As String
            Get
                Return Me.overallResultCodeField
            End Get
            Set(ByVal value As String)
                Me.overallResultCodeField = value
                Me.RaisePropertyChanged("OverallResultCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
        Public Property EstimatedAnnualMileage() As String
            Get
                Return Me.estimatedAnnualMileageField
            End Get
            Set(ByVal value As String)
                Me.estimatedAnnualMileageField = value
                Me.RaisePropertyChanged("EstimatedAnnualMileage")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>
        Public Property ActualMileage() As String
            Get
                Return Me.actualMileageField
            End Get
            Set(ByVal value As String)
                Me.actualMileageField = value
                Me.RaisePropertyChanged("ActualMileage")
            End Set
        End Property

        ''' <summary>
        ''' The XmlSerializer writes this element only when UnusualActivitySpecified is True, and on
        ''' read it sets that flag to True when the element is present. Otherwise the field keeps
        ''' the enum's default value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>
        Public Property UnusualActivity() As VmrUnusualActivityEnum
            Get
                Return Me.unusualActivityField
            End Get
            Set(ByVal value As VmrUnusualActivityEnum)
                Me.unusualActivityField = value
                Me.RaisePropertyChanged("UnusualActivity")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML itself; the serializer recognizes it by the
        ''' member name followed by Specified. Setting UnusualActivity does not touch this flag, so
        ''' both must be assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property UnusualActivitySpecified() As Boolean
            Get
                Return Me.unusualActivityFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.unusualActivityFieldSpecified = value
                Me.RaisePropertyChanged("UnusualActivitySpecified")
            End Set
        End Property

        ''' <summary>
        ''' Independent of the Specified flag: this code string is written whenever it is not
        ''' Nothing, even if UnusualActivity is omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>
        Public Property UnusualActivityCode() As String
            Get
                Return Me.unusualActivityCodeField
            End Get
            Set(ByVal value As String)
                Me.unusualActivityCodeField = value
                Me.RaisePropertyChanged("UnusualActivityCode")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raised on every set, including sets that store an equal value or only toggle the
        ''' Specified flag.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
