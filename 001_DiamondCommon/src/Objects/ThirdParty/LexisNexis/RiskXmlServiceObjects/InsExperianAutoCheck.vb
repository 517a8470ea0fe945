' Defines three XML-serializable data classes for a vehicle history response: a vehicle record
' that holds a decoded VIN, an event history, a score and an ownership history, plus the classes
' for the decoded VIN and the history. XmlSerializer fills them from XML and writes them back,
' mapping each public property to an element of the same name in the namespace set on each class.
' Value-type members come with a paired Boolean "Specified" flag that records whether the element
' was present, because an Integer or Boolean cannot be Nothing. Each setter stores its value and
' then raises PropertyChanged with the property's name.
Option Strict On
Option Explicit On


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
''' <summary>
''' Holds one vehicle's history figures as Integer and Boolean elements, each with its own Specified
''' flag, plus a list of events. It has no declared constructor, so the implicit public
''' parameterless one is what XmlSerializer uses to create it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class InsExperianAutoCheckHistory
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Reads as 0 both when the element held 0 and when it was absent; only countFieldSpecified
    ''' tells the two cases apart.
    ''' </summary>
    Private countField As Integer

    ''' <summary>
    ''' XmlSerializer sets this to True when it reads a Count element, and on output it writes Count
    ''' only while this is True.
    ''' </summary>
    Private countFieldSpecified As Boolean

    Private odometerField As Boolean

    Private odometerFieldSpecified As Boolean

    Private mixedOdometerField As Boolean

    Private mixedOdometerFieldSpecified As Boolean

    Private rollbackField As Boolean

    Private rollbackFieldSpecified As Boolean

    Private assuredField As Boolean

    Private assuredFieldSpecified As Boolean

    Private bBPField As Integer

    Private bBPFieldSpecified As Boolean

    Private lastOdometerField As Integer

    Private lastOdometerFieldSpecified As Boolean

    Private accidentCountField As Integer

    Private accidentCountFieldSpecified As Boolean

    Private recallCountField As Integer

    Private recallCountFieldSpecified As Boolean

    Private conditionRptField As Boolean

    Private conditionRptFieldSpecified As Boolean

    Private recallDataAvailableField As Boolean

    Private recallDataAvailableFieldSpecified As Boolean

    Private estimatedAverageMilesField As Integer

    Private estimatedAverageMilesFieldSpecified As Boolean

    ''' <summary>
    ''' Stays Nothing until a setter or the serializer assigns an array; no empty array is created
    ''' by default.
    ''' </summary>
    Private eventsField() As InsExperianAutoCheckHData

    ''' <summary>
    ''' The setter does not touch CountSpecified, so code that builds this object for output must
    ''' set both. For example, setting Count = 5 and leaving CountSpecified False writes no Count
    ''' element at all.
    ''' </summary>
    Public Property Count() As Integer
        Get
            Return Me.countField
        End Get
        Set(value As Integer)
            Me.countField = value
            Me.RaisePropertyChanged("Count")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML, while XmlSerializer still finds it by the
    ''' name pattern property name plus "Specified". Reading XML with no Count element leaves Count
    ''' 0 and this False; reading a Count element holding 0 gives Count 0 and this True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CountSpecified() As Boolean
        Get
            Return Me.countFieldSpecified
        End Get
        Set(value As Boolean)
            Me.countFieldSpecified = value
            Me.RaisePropertyChanged("CountSpecified")
        End Set
    End Property

    ''' <summary>
    ''' For a Boolean, False is also the default, so OdometerSpecified is the only way to tell
    ''' "reported False" from "not reported".
    ''' </summary>
    Public Property Odometer() As Boolean
        Get
            Return Me.odometerField
        End Get
        Set(value As Boolean)
            Me.odometerField = value
            Me.RaisePropertyChanged("Odometer")
        End Set
    End Property

    ''' <summary>
    ''' As with the other flags in this class, it has to be True for Odometer to be written, even
    ''' when Odometer is True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property OdometerSpecified() As Boolean
        Get
            Return Me.odometerFieldSpecified
        End Get
        Set(value As Boolean)
            Me.odometerFieldSpecified = value
            Me.RaisePropertyChanged("OdometerSpecified")
        End Set
    End Property

    Public Property MixedOdometer() As Boolean
        Get
            Return Me.mixedOdometerField
        End Get
        Set(value As Boolean)
            Me.mixedOdometerField = value
            Me.RaisePropertyChanged("MixedOdometer")
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property MixedOdometerSpecified() As Boolean
        Get
            Return Me.mixedOdometerFieldSpecified
        End Get
        Set(value As Boolean)
            Me.mixedOdometerFieldSpecified = value
            Me.RaisePropertyChanged("MixedOdometerSpecified")
        End Set
    End Property

    ''' <summary>
    ''' Rollback, Assured, ConditionRpt and RecallDataAvailable follow the same Boolean-plus-flag
    ''' pairing as Odometer.
    ''' </summary>
    Public Property Rollback() As Boolean
        Get
            Return Me.rollbackField
        End Get
        Set(value As Boolean)
            Me.rollbackField = value
            Me.RaisePropertyChanged("Rollback")
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property RollbackSpecified() As Boolean
        Get
            Return Me.rollbackFieldSpecified
        End Get
        Set(value As Boolean)
            Me.rollbackFieldSpecified = value
            Me.RaisePropertyChanged("RollbackSpecified")
        End Set
    End Property

    Public Property Assured() As Boolean
        Get
            Return Me.assuredField
        End Get
        Set(value As Boolean)
            Me.assuredField = value
            Me.RaisePropertyChanged("Assured")
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property AssuredSpecified() As Boolean
        Get
            Return Me.assuredFieldSpecified
        End Get
        Set(value As Boolean)
            Me.assuredFieldSpecified = value
            Me.RaisePropertyChanged("AssuredSpecified")
        End Set
    End Property

    ''' <summary>
    ''' The Integer properties below, from BBP to EstimatedAverageMiles, pair with their flags the
    ''' same way Count does; a flag left False drops the element on output whatever the value.
    ''' </summary>
    Public Property BBP() As Integer
        Get
            Return Me.bBPField
        End Get
        Set(value As Integer)
            Me.bBPField = value
            Me.RaisePropertyChanged("BBP")
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property BBPSpecified() As Boolean
        Get
            Return Me.bBPFieldSpecified
        End Get
        Set(value As Boolean)
            Me.bBPFieldSpecified = value
            Me.RaisePropertyChanged("BBPSpecified")
        End Set
    End Property

    ''' <summary>
    ''' No range check is made, so any Integer, negative ones included, is stored and raises the
    ''' event.
    ''' </summary>
    Public Property LastOdometer() As Integer
        Get
            Return Me.lastOdometerField
        End Get
        Set(value As Integer)
            Me.lastOdometerField = value
            Me.RaisePropertyChanged("LastOdometer")
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastOdometerSpecified() As Boolean
        Get
            Return Me.lastOdometerFieldSpecified
        End Get
        Set(value As Boolean)
            Me.lastOdometerFieldSpecified = value
            Me.RaisePropertyChanged("LastOdometerSpecified")
        End Set
    End Property

    Public Property AccidentCount() As Integer
        Get
            Return Me.accidentCountField
        End Get
        Set(value As Integer)
            Me.accidentCountField = value
            Me.RaisePropertyChanged("AccidentCount")
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property AccidentCountSpecified() As Boolean
        Get
            Return Me.accidentCountFieldSpecified
        End Get
        Set(value As Boolean)
            Me.accidentCountFieldSpecified = value
            Me.RaisePropertyChanged("AccidentCountSpecified")
        End Set
    End Property

    Public Property RecallCount() As Integer
        Get
            Return Me.recallCountField
        End Get
        Set(value As Integer)
            Me.recallCountField = value
            Me.RaisePropertyChanged("RecallCount")
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property RecallCountSpecified() As Boolean
        Get
            Return Me.recallCountFieldSpecified
        End Get
        Set(value As Boolean)
            Me.recallCountFieldSpecified = value
            Me.RaisePropertyChanged("RecallCountSpecified")
        End Set
    End Property

    Public Property ConditionRpt() As Boolean
        Get
            Return Me.conditionRptField
        End Get
        Set(value As Boolean)
            Me.conditionRptField = value
            Me.RaisePropertyChanged("ConditionRpt")
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property ConditionRptSpecified() As Boolean
        Get
            Return Me.conditionRptFieldSpecified
        End Get
        Set(value As Boolean)
            Me.conditionRptFieldSpecified = value
            Me.RaisePropertyChanged("ConditionRptSpecified")
        End Set
    End Property

    Public Property RecallDataAvailable() As Boolean
        Get
            Return Me.recallDataAvailableField
        End Get
        Set(value As Boolean)
            Me.recallDataAvailableField = value
            Me.RaisePropertyChanged("RecallDataAvailable")
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property RecallDataAvailableSpecified() As Boolean
        Get
            Return Me.recallDataAvailableFieldSpecified
        End Get
        Set(value As Boolean)
            Me.recallDataAvailableFieldSpecified = value
            Me.RaisePropertyChanged("RecallDataAvailableSpecified")
        End Set
    End Property

    Public Property EstimatedAverageMiles() As Integer
        Get
            Return Me.estimatedAverageMilesField
        End Get
        Set(value As Integer)
            Me.estimatedAverageMilesField = value
            Me.RaisePropertyChanged("EstimatedAverageMiles")
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property EstimatedAverageMilesSpecified() As Boolean
        Get
            Return Me.estimatedAverageMilesFieldSpecified
        End Get
        Set(value As Boolean)
            Me.estimatedAverageMilesFieldSpecified = value
            Me.RaisePropertyChanged("EstimatedAverageMilesSpecified")
        End Set
    End Property

    ''' <summary>
    ''' Serialized as an Events wrapper element with one Event child per array entry; when the array
    ''' is Nothing the wrapper is left out.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Event", IsNullable:=False)>
    Public Property Events() As InsExperianAutoCheckHData()
        Get
            Return Me.eventsField
        End Get
        Set(value As InsExperianAutoCheckHData())
            Me.eventsField = value
            Me.RaisePropertyChanged("Events")
        End Set
    End Property

    ''' <summary>
    ''' Raised after every setter call, including when the new value equals the old one.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected so a derived class can raise the event for its own properties; RaiseEvent does
    ''' nothing when no handler is attached.
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub

End Class

''' <summary>
''' Holds the decoded fields of a VIN: descriptive values are strings, and the result code and the
''' two numeric codes are Integers with Specified flags.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class InsExperianAutoCheckVINDecode
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' String fields need no Specified flag: a Nothing string is simply not written, and an absent
    ''' element leaves the field Nothing.
    ''' </summary>
    Private vINField As String

    Private yearField As String

    Private mfgField As String

    Private modelField As String

    Private bodyField As String

    Private engineField As String

    Private countryField As String

    Private classField As String

    Private resultCodeField As Integer

    Private resultCodeFieldSpecified As Boolean

    Private resultMessageField As String

    Private mfgCodeField As Integer

    Private mfgCodeFieldSpecified As Boolean

    Private seriesCodeField As Integer

    Private seriesCodeFieldSpecified As Boolean

    ''' <summary>
    ''' Stored as given; no length or character check is made here.
    ''' </summary>
    Public Property VIN() As String
        Get
            Return Me.vINField
        End Get
        Set(value As String)
            Me.vINField = value
            Me.RaisePropertyChanged("VIN")
        End Set
    End Property

    ''' <summary>
    ''' Kept as text, so a value read from XML is not parsed or checked as a number.
    ''' </summary>
    Public Property Year() As String
        Get
            Return Me.yearField
        End Get
        Set(value As String)
            Me.yearField = value
            Me.RaisePropertyChanged("Year")
        End Set
    End Property

    Public Property Mfg() As String
        Get
            Return Me.mfgField
        End Get
        Set(value As String)
            Me.mfgField = value
            Me.RaisePropertyChanged("Mfg")
        End Set
    End Property

    Public Property Model() As String
        Get
            Return Me.modelField
        End Get
        Set(value As String)
            Me.modelField = value
            Me.RaisePropertyChanged("Model")
        End Set
    End Property

    Public Property Body() As String
        Get
            Return Me.bodyField
        End Get
        Set(value As String)
            Me.bodyField = value
            Me.RaisePropertyChanged("Body")
        End Set
    End Property

    Public Property Engine() As String
        Get
            Return Me.engineField
        End Get
        Set(value As String)
            Me.engineField = value
            Me.RaisePropertyChanged("Engine")
        End Set
    End Property

    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set(value As String)
            Me.countryField = value
            Me.RaisePropertyChanged("Country")
        End Set
    End Property

    ''' <summary>
    ''' The brackets let the reserved word Class be used as a property name; the element and the
    ''' event name are plain "Class" without brackets.
    ''' </summary>
    Public Property [Class]() As String
        Get
            Return Me.classField
        End Get
        Set(value As String)
            Me.classField = value
            Me.RaisePropertyChanged("Class")
        End Set
    End Property

    ''' <summary>
    ''' Reads as 0 when the element is missing, so callers should check ResultCodeSpecified before
    ''' relying on it.
    ''' </summary>
    Public Property ResultCode() As Integer
        Get
            Return Me.resultCodeField
        End Get
        Set(value As Integer)
            Me.resultCodeField = value
            Me.RaisePropertyChanged("ResultCode")
        End Set
    End Property

    ''' <summary>
    ''' The trailing underscore is only a line continuation; the XmlIgnore behaviour is the same as
    ''' on the flags of the history class.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ResultCodeSpecified() As Boolean
        Get
            Return Me.resultCodeFieldSpecified
        End Get
        Set(value As Boolean)
            Me.resultCodeFieldSpecified = value
            Me.RaisePropertyChanged("ResultCodeSpecified")
        End Set
    End Property

    ''' <summary>
    ''' Independent of ResultCode; setting one does not change or clear the other.
    ''' </summary>
    Public Property ResultMessage() As String
        Get
            Return Me.resultMessageField
        End Get
        Set(value As String)
            Me.resultMessageField = value
            Me.RaisePropertyChanged("ResultMessage")
        End Set
    End Property

    ''' <summary>
    ''' Like ResultCode, this is written only while MfgCodeSpecified is True.
    ''' </summary>
    Public Property MfgCode() As Integer
        Get
            Return Me.mfgCodeField
        End Get
        Set(value As Integer)
            Me.mfgCodeField = value
            Me.RaisePropertyChanged("MfgCode")
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property MfgCodeSpecified() As Boolean
        Get
            Return Me.mfgCodeFieldSpecified
        End Get
        Set(value As Boolean)
            Me.mfgCodeFieldSpecified = value
            Me.RaisePropertyChanged("MfgCodeSpecified")
        End Set
    End Property

    ''' <summary>
    ''' SeriesCode and SeriesCodeSpecified must be set together when building output, the same as
    ''' the other Integer pairs.
    ''' </summary>
    Public Property SeriesCode() As Integer
        Get
            Return Me.seriesCodeField
        End Get
        Set(value As Integer)
            Me.seriesCodeField = value
            Me.RaisePropertyChanged("SeriesCode")
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SeriesCodeSpecified() As Boolean
        Get
            Return Me.seriesCodeFieldSpecified
        End Get
        Set(value As Boolean)
            Me.seriesCodeFieldSpecified = value
            Me.RaisePropertyChanged("SeriesCodeSpecified")
        End Set
    End Property

    ''' <summary>
    ''' Each class declares its own event and raiser, so handlers on a vehicle are not told when a
    ''' property of its nested VIN decode or history object changes.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Top-level record for one vehicle, tying an identifier and its type to the decoded VIN, history,
''' score and ownership history objects, each serialized as a nested element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class InsExperianAutoCheckVehicle
    Implements System.ComponentModel.INotifyPropertyChanged


    ''' <summary>
    ''' A string identifier stored with IdType; neither value is checked against the other.
    ''' </summary>
    Private vIdField As String

    Private idTypeField As String

    ''' <summary>
    ''' References to the nested objects start as Nothing; a Nothing reference is left out of the
    ''' XML, and code reading a deserialized vehicle should test for Nothing before going into these
    ''' objects.
    ''' </summary>
    Private vINDecodeField As InsExperianAutoCheckVINDecode

    Private historyField As InsExperianAutoCheckHistory

    Private scoreField As InsExperianAutoCheckScore

    Private vehOwnerHistoryField As InsExperianAutoCheckVehOwnerHistory

    Public Property VId() As String
        Get
            Return Me.vIdField
        End Get
        Set(value As String)
            Me.vIdField = value
            Me.RaisePropertyChanged("VId")
        End Set
    End Property

    Public Property IdType() As String
        Get
            Return Me.idTypeField
        End Get
        Set(value As String)
            Me.idTypeField = value
            Me.RaisePropertyChanged("IdType")
        End Set
    End Property

    ''' <summary>
    ''' Replacing the whole object raises VINDecode here, while changes made inside the existing
    ''' object raise only that object's own PropertyChanged.
    ''' </summary>
    Public Property VINDecode() As InsExperianAutoCheckVINDecode
        Get
            Return Me.vINDecodeField
        End Get
        Set(value As InsExperianAutoCheckVINDecode)
            Me.vINDecodeField = value
            Me.RaisePropertyChanged("VINDecode")
        End Set
    End Property

    ''' <summary>
    ''' The same reference-replacement rule applies to History, Score and VehOwnerHistory.
    ''' </summary>
    Public Property History() As InsExperianAutoCheckHistory
        Get
            Return Me.historyField
        End Get
        Set(value As InsExperianAutoCheckHistory)
            Me.historyField = value
            Me.RaisePropertyChanged("History")
        End Set
    End Property

    ''' <summary>
    ''' Holds a reference only; this class reads none of the nested object's members.
    ''' </summary>
    Public Property Score() As InsExperianAutoCheckScore
        Get
            Return Me.scoreField
        End Get
        Set(value As InsExperianAutoCheckScore)
            Me.scoreField = value
            Me.RaisePropertyChanged("Score")
        End Set
    End Property

    Public Property VehOwnerHistory() As InsExperianAutoCheckVehOwnerHistory
        Get
            Return Me.vehOwnerHistoryField
        End Get
        Set(value As InsExperianAutoCheckVehOwnerHistory)
            Me.vehOwnerHistoryField = value
            Me.RaisePropertyChanged("VehOwnerHistory")
        End Set
    End Property

    ''' <summary>
    ''' Fires for this object's six properties only; to follow nested changes, subscribe to each
    ''' child object separately.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Same raiser as in the other two classes, called at the end of every setter after the field
    ''' is stored.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub

End Class
End Namespace
