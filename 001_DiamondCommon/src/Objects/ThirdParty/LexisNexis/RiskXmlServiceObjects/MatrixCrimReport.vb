' Holds one criminal-history record as plain XML-serializable objects: an arrest carries lists of
' agencies, charges, judicial entries and events, each judicial entry carries its own agency and
' charge list, and each charge wraps one offense description. No type parses or validates
' anything; values are stored exactly as assigned or as read from the XML, with dates as Date and
' almost everything else as String. Every property setter stores its value and then calls the
' class's own RaisePropertyChanged with the property name, so bound views see each assignment. The
' classes share no state with each other beyond the object references a parent holds to its
' children.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Diagnostics
Imports System.Web.Services
Imports System.ComponentModel
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class MatrixCrimReportOffenseCharge
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every field in this class is a String, including ones that look numeric, so the XML text
        ''' is kept verbatim and callers must do any conversion themselves; an absent element leaves
        ''' the field Nothing, while an empty element yields an empty string.
        ''' </summary>
        Private offenseNumericField As String
        
        Private offenseLiteralField As String
        
        Private offenseCharacterField As String
        
        Private chargeStatusField As String
        
        Private chargeLevelDegreeField As String
        
        Private chargeStatuteField As String
        
        Private chargeQualifierField As String
        
        Private chargeRangeField As String
        
        ''' <summary>
        ''' Kept as text rather than a number, so a value such as "1,500.00" survives a read and
        ''' write unchanged, and nothing here checks that it is numeric or matches ChargeUnit.
        ''' </summary>
        Private chargeAmountField As String
        
        Private chargeUnitField As String
        
        ''' <summary>
        ''' Also text: a count of "2" is not turned into an Integer, so arithmetic on it needs an
        ''' explicit parse that can fail on blank or non-numeric input.
        ''' </summary>
        Private chargeCountsField As String
        
        ''' <summary>
        ''' All properties in these classes follow the same shape: the getter returns the backing
        ''' field and the setter assigns it and then raises the change notification, in that order,
        ''' so handlers reading the property already see the new value.
        ''' </summary>
        Public Property OffenseNumeric() As String
            Get
                Return Me.offenseNumericField
            End Get
            Set
                Me.offenseNumericField = value
                ' The setter does not compare old and new values, so assigning the same text twice
                ' raises two notifications; subscribers that do heavy work should tolerate
                ' repeats.
                Me.RaisePropertyChanged("OffenseNumeric")
            End Set
        End Property
        
        Public Property OffenseLiteral() As String
            Get
                Return Me.offenseLiteralField
            End Get
            Set
                Me.offenseLiteralField = value
                Me.RaisePropertyChanged("OffenseLiteral")
            End Set
        End Property
        
        Public Property OffenseCharacter() As String
            Get
                Return Me.offenseCharacterField
            End Get
            Set
                Me.offenseCharacterField = value
                Me.RaisePropertyChanged("OffenseCharacter")
            End Set
        End Property
        
        Public Property ChargeStatus() As String
            Get
                Return Me.chargeStatusField
            End Get
            Set
                Me.chargeStatusField = value
                Me.RaisePropertyChanged("ChargeStatus")
            End Set
        End Property
        
        Public Property ChargeLevelDegree() As String
            Get
                Return Me.chargeLevelDegreeField
            End Get
            Set
                Me.chargeLevelDegreeField = value
                Me.RaisePropertyChanged("ChargeLevelDegree")
            End Set
        End Property
        
        Public Property ChargeStatute() As String
            Get
                Return Me.chargeStatuteField
            End Get
            Set
                Me.chargeStatuteField = value
                Me.RaisePropertyChanged("ChargeStatute")
            End Set
        End Property
        
        Public Property ChargeQualifier() As String
            Get
                Return Me.chargeQualifierField
            End Get
            Set
                Me.chargeQualifierField = value
                Me.RaisePropertyChanged("ChargeQualifier")
            End Set
        End Property
        
        Public Property ChargeRange() As String
            Get
                Return Me.chargeRangeField
            End Get
            Set
                Me.chargeRangeField = value
                Me.RaisePropertyChanged("ChargeRange")
            End Set
        End Property
        
        Public Property ChargeAmount() As String
            Get
                Return Me.chargeAmountField
            End Get
            Set
                Me.chargeAmountField = value
                Me.RaisePropertyChanged("ChargeAmount")
            End Set
        End Property
        
        Public Property ChargeUnit() As String
            Get
                Return Me.chargeUnitField
            End Get
            Set
                Me.chargeUnitField = value
                Me.RaisePropertyChanged("ChargeUnit")
            End Set
        End Property
        
        Public Property ChargeCounts() As String
            Get
                Return Me.chargeCountsField
            End Get
            Set
                Me.chargeCountsField = value
                Me.RaisePropertyChanged("ChargeCounts")
            End Set
        End Property
        
        ''' <summary>
        ''' Subscribers such as data-binding code attach here; the event is raised only through
        ''' RaisePropertyChanged below, never directly from the setters.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the hidden delegate field VB creates for the event; copying
            ' it into a local first means a handler removed on another thread between the test and
            ' the call cannot leave a null delegate to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the notification is simply skipped,
            ' so setting properties on a fresh object during deserialization costs nothing extra.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread, so an exception thrown by a
                ' handler surfaces out of the property assignment that triggered it.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class MatrixCrimReportJudicial
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Date fields here have no matching Specified flag, so the serializer always writes them;
        ''' an object never assigned a date will emit the default Date value rather than omitting
        ''' the element.
        ''' </summary>
        Private processDateField As Date
        
        Private offenderIdField As String
        
        Private vendorField As String
        
        Private stateOriginField As String
        
        Private dLENumberField As String
        
        Private stateSpecificFieldsField As String
        
        Private arrestTrackingNumberField As String
        
        Private arrestDateField As Date
        
        Private arrestSequenceCodeField As String
        
        ''' <summary>
        ''' A single nested agency object rather than a list; when it is Nothing the element is left
        ''' out on output, and changes made inside the agency do not raise PropertyChanged on this
        ''' judicial entry.
        ''' </summary>
        Private judicialAgencyField As MatrixCrimReportAgency
        
        Private judicialSequenceNumberField As String
        
        ''' <summary>
        ''' Backing array for JudicialCharges; on the wire it becomes one wrapper element holding
        ''' repeated JudicialCharge items, and it stays Nothing when the wrapper element is absent,
        ''' so loops over it need a null check.
        ''' </summary>
        Private judicialChargesField() As MatrixCrimReportJudicialCharge
        
        '''<remarks/>
        Public Property ProcessDate() As Date
            Get
                Return Me.processDateField
            End Get
            Set
                Me.processDateField = value
                ' Fires with the same name as the property, so bindings keyed on "ProcessDate"
                ' refresh; a typo in any of these literal names would silently stop the matching
                ' binding from updating.
                Me.RaisePropertyChanged("ProcessDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OffenderId() As String
            Get
                Return Me.offenderIdField
            End Get
            Set
                Me.offenderIdField = value
                Me.RaisePropertyChanged("OffenderId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Vendor() As String
            Get
                Return Me.vendorField
            End Get
            Set
                Me.vendorField = value
                Me.RaisePropertyChanged("Vendor")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StateOrigin() As String
            Get
                Return Me.stateOriginField
            End Get
            Set
                Me.stateOriginField = value
                Me.RaisePropertyChanged("StateOrigin")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DLENumber() As String
            Get
                Return Me.dLENumberField
            End Get
            Set
                Me.dLENumberField = value
                Me.RaisePropertyChanged("DLENumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StateSpecificFields() As String
            Get
                Return Me.stateSpecificFieldsField
            End Get
            Set
                Me.stateSpecificFieldsField = value
                Me.RaisePropertyChanged("StateSpecificFields")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ArrestTrackingNumber() As String
            Get
                Return Me.arrestTrackingNumberField
            End Get
            Set
                Me.arrestTrackingNumberField = value
                Me.RaisePropertyChanged("ArrestTrackingNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ArrestDate() As Date
            Get
                Return Me.arrestDateField
            End Get
            Set
                Me.arrestDateField = value
                Me.RaisePropertyChanged("ArrestDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ArrestSequenceCode() As String
            Get
                Return Me.arrestSequenceCodeField
            End Get
            Set
                Me.arrestSequenceCodeField = value
                Me.RaisePropertyChanged("ArrestSequenceCode")
            End Set
        End Property
        
        '''<remarks/>
        Public Property JudicialAgency() As MatrixCrimReportAgency
            Get
                Return Me.judicialAgencyField
            End Get
            Set
                Me.judicialAgencyField = value
                ' Only replacing the whole agency reference raises this notification; editing
                ' fields of the existing agency object is reported by that object, not by this
                ' one.
                Me.RaisePropertyChanged("JudicialAgency")
            End Set
        End Property
        
        '''<remarks/>
        Public Property JudicialSequenceNumber() As String
            Get
                Return Me.judicialSequenceNumberField
            End Get
            Set
                Me.judicialSequenceNumberField = value
                Me.RaisePropertyChanged("JudicialSequenceNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("JudicialCharge", IsNullable:=false)>  _
        Public Property JudicialCharges() As MatrixCrimReportJudicialCharge()
            Get
                ' Returns the live array, not a copy, so a caller that overwrites one element
                ' changes this object's data without any PropertyChanged being raised.
                Return Me.judicialChargesField
            End Get
            Set
                ' Assigning a new array, even one with identical contents, raises the
                ' notification; to add a charge a caller must build a larger array and assign it,
                ' since arrays cannot grow in place.
                Me.judicialChargesField = value
                Me.RaisePropertyChanged("JudicialCharges")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Same snapshot-then-invoke pattern as the other classes; each class carries its
                ' own copy because the event and helper are per-type.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class MatrixCrimReportCharge
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Free text holding state-particular details; nothing here splits or interprets it.
        ''' </summary>
        Private stateSpecificChargeFieldsField As String
        
        Private chargeNumberField As String
        
        Private offenseDateField As Date
        
        ''' <summary>
        ''' The one offense description attached to this charge; it is a separate object with its
        ''' own PropertyChanged event, so listeners on the charge do not hear about edits inside it.
        ''' </summary>
        Private offenseChargeField As MatrixCrimReportOffenseCharge
        
        ''' <summary>
        ''' DispositionCodes and Dispositions are two independent string arrays; nothing in this
        ''' class keeps their lengths equal or pairs index 0 of one with index 0 of the other, so
        ''' any pairing is an assumption of the caller.
        ''' </summary>
        Private dispositionCodesField() As String
        
        Private dispositionsField() As String
        
        Private noFingerprintClassField As String
        
        Private entryDateField As Date
        
        Private lastUpdateDateField As Date
        
        Private modifyCountField As String
        
        Private victimTypeField As String
        
        ''' <summary>
        ''' Boolean cannot be Nothing, so the serializer relies on the paired Specified flag below
        ''' to tell a real False from a missing element.
        ''' </summary>
        Private domesticViolenceFlagField As Boolean
        
        ''' <summary>
        ''' Following the XmlSerializer Specified convention, this flag decides whether
        ''' DomesticViolenceFlag is written and is set to True on reading when the element is
        ''' present.
        ''' </summary>
        Private domesticViolenceFlagFieldSpecified As Boolean
        
        Private dispositionDateField As Date
        
        '''<remarks/>
        Public Property StateSpecificChargeFields() As String
            Get
                Return Me.stateSpecificChargeFieldsField
            End Get
            Set
                Me.stateSpecificChargeFieldsField = value
                Me.RaisePropertyChanged("StateSpecificChargeFields")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ChargeNumber() As String
            Get
                Return Me.chargeNumberField
            End Get
            Set
                Me.chargeNumberField = value
                Me.RaisePropertyChanged("ChargeNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OffenseDate() As Date
            Get
                Return Me.offenseDateField
            End Get
            Set
                ' Like the other dates in this class it has no Specified flag, so an unset
                ' OffenseDate is still serialized with the default Date value.
                Me.offenseDateField = value
                Me.RaisePropertyChanged("OffenseDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OffenseCharge() As MatrixCrimReportOffenseCharge
            Get
                Return Me.offenseChargeField
            End Get
            Set
                Me.offenseChargeField = value
                Me.RaisePropertyChanged("OffenseCharge")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("DispositionCode", IsNullable:=false)>  _
        Public Property DispositionCodes() As String()
            Get
                Return Me.dispositionCodesField
            End Get
            Set
                Me.dispositionCodesField = value
                ' The wrapper element is named DispositionCodes with each entry written as a
                ' DispositionCode child; the item declaration is non-nullable, so entries are not
                ' written with nil markers.
                Me.RaisePropertyChanged("DispositionCodes")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Disposition", IsNullable:=false)>  _
        Public Property Dispositions() As String()
            Get
                Return Me.dispositionsField
            End Get
            Set
                Me.dispositionsField = value
                Me.RaisePropertyChanged("Dispositions")
            End Set
        End Property
        
        '''<remarks/>
        Public Property NoFingerprintClass() As String
            Get
                Return Me.noFingerprintClassField
            End Get
            Set
                Me.noFingerprintClassField = value
                Me.RaisePropertyChanged("NoFingerprintClass")
            End Set
        End Property
        
        '''<remarks/>
        Public Property EntryDate() As Date
            Get
                Return Me.entryDateField
            End Get
            Set
                Me.entryDateField = value
                Me.RaisePropertyChanged("EntryDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastUpdateDate() As Date
            Get
                Return Me.lastUpdateDateField
            End Get
            Set
                Me.lastUpdateDateField = value
                Me.RaisePropertyChanged("LastUpdateDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ModifyCount() As String
            Get
                Return Me.modifyCountField
            End Get
            Set
                Me.modifyCountField = value
                Me.RaisePropertyChanged("ModifyCount")
            End Set
        End Property
        
        '''<remarks/>
        Public Property VictimType() As String
            Get
                Return Me.victimTypeField
            End Get
            Set
                Me.victimTypeField = value
                Me.RaisePropertyChanged("VictimType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DomesticViolenceFlag() As Boolean
            Get
                Return Me.domesticViolenceFlagField
            End Get
            Set
                ' Setting the flag does not set DomesticViolenceFlagSpecified; for example
                ' assigning True while Specified stays False means the element is omitted on
                ' output and a reader sees no flag at all.
                Me.domesticViolenceFlagField = value
                Me.RaisePropertyChanged("DomesticViolenceFlag")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DomesticViolenceFlagSpecified() As Boolean
            Get
                Return Me.domesticViolenceFlagFieldSpecified
            End Get
            Set
                ' Raises its own notification separately from the flag, so a caller setting both
                ' properties produces two events.
                Me.domesticViolenceFlagFieldSpecified = value
                Me.RaisePropertyChanged("DomesticViolenceFlagSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DispositionDate() As Date
            Get
                ' DispositionDate is declared last, and XmlSerializer writes elements in property
                ' declaration order, so moving properties around changes the element sequence
                ' other parties may expect.
                Return Me.dispositionDateField
            End Get
            Set
                Me.dispositionDateField = value
                Me.RaisePropertyChanged("DispositionDate")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Raised after the field is already updated, so handlers reading the sender see
                ' the new value.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class MatrixCrimReportArrest
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The first eight fields mirror those of the judicial class one for one, but the two
        ''' classes share no base type, so a change to one set must be repeated by hand in the
        ''' other.
        ''' </summary>
        Private processDateField As Date
        
        Private offenderIdField As String
        
        Private vendorField As String
        
        Private stateOriginField As String
        
        Private dLENumberField As String
        
        Private stateSpecificFieldsField As String
        
        Private arrestTrackingNumberField As String
        
        Private arrestDateField As Date
        
        ''' <summary>
        ''' An Integer defaults to 0, which cannot be told apart from a real count of zero without
        ''' the Specified flag that follows.
        ''' </summary>
        Private arrestCountField As Integer
        
        ''' <summary>
        ''' Controls whether ArrestCount is written; for example setting ArrestCount to 3 without
        ''' setting ArrestCountSpecified to True leaves the count out of the XML entirely.
        ''' </summary>
        Private arrestCountFieldSpecified As Boolean
        
        ''' <summary>
        ''' Serialized as SequenceCode here, whereas the judicial class uses ArrestSequenceCode for
        ''' its matching field, so code copying between the two must map the names explicitly.
        ''' </summary>
        Private sequenceCodeField As String
        
        ''' <summary>
        ''' Each of the four arrays below serializes as a wrapper element named after its property,
        ''' holding repeated item elements named by its XmlArrayItem attribute, and each is Nothing
        ''' when its wrapper is missing.
        ''' </summary>
        Private arrestAgenciesField() As MatrixCrimReportAgency
        
        Private arrestChargesField() As MatrixCrimReportCharge
        
        ''' <summary>
        ''' Judicial entries nest inside the arrest, and each of them carries its own agency and
        ''' charge list, giving a three-level tree from arrest to judicial entry to charge.
        ''' </summary>
        Private judicialsField() As MatrixCrimReportJudicial
        
        Private eventsField() As MatrixCrimReportEvent
        
        '''<remarks/>
        Public Property ProcessDate() As Date
            Get
                Return Me.processDateField
            End Get
            Set
                Me.processDateField = value
                Me.RaisePropertyChanged("ProcessDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OffenderId() As String
            Get
                Return Me.offenderIdField
            End Get
            Set
                Me.offenderIdField = value
                Me.RaisePropertyChanged("OffenderId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Vendor() As String
            Get
                Return Me.vendorField
            End Get
            Set
                Me.vendorField = value
                Me.RaisePropertyChanged("Vendor")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StateOrigin() As String
            Get
                Return Me.stateOriginField
            End Get
            Set
                Me.stateOriginField = value
                Me.RaisePropertyChanged("StateOrigin")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DLENumber() As String
            Get
                Return Me.dLENumberField
            End Get
            Set
                Me.dLENumberField = value
                Me.RaisePropertyChanged("DLENumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StateSpecificFields() As String
            Get
                Return Me.stateSpecificFieldsField
            End Get
            Set
                Me.stateSpecificFieldsField = value
                Me.RaisePropertyChanged("StateSpecificFields")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ArrestTrackingNumber() As String
            Get
                Return Me.arrestTrackingNumberField
            End Get
            Set
                Me.arrestTrackingNumberField = value
                Me.RaisePropertyChanged("ArrestTrackingNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ArrestDate() As Date
            Get
                Return Me.arrestDateField
            End Get
            Set
                Me.arrestDateField = value
                Me.RaisePropertyChanged("ArrestDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ArrestCount() As Integer
            Get
                Return Me.arrestCountField
            End Get
            Set
                Me.arrestCountField = value
                ' Does not touch ArrestCountSpecified, so callers who want the count emitted must
                ' set both properties.
                Me.RaisePropertyChanged("ArrestCount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ArrestCountSpecified() As Boolean
            Get
                Return Me.arrestCountFieldSpecified
            End Get
            Set
                Me.arrestCountFieldSpecified = value
                ' Kept out of the XML by XmlIgnore; the serializer reads it when writing and sets
                ' it when an ArrestCount element is read.
                Me.RaisePropertyChanged("ArrestCountSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property SequenceCode() As String
            Get
                Return Me.sequenceCodeField
            End Get
            Set
                Me.sequenceCodeField = value
                Me.RaisePropertyChanged("SequenceCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("ArrestAgency", IsNullable:=false)>  _
        Public Property ArrestAgencies() As MatrixCrimReportAgency()
            Get
                Return Me.arrestAgenciesField
            End Get
            Set
                Me.arrestAgenciesField = value
                Me.RaisePropertyChanged("ArrestAgencies")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("ArrestCharge", IsNullable:=false)>  _
        Public Property ArrestCharges() As MatrixCrimReportCharge()
            Get
                ' Returns the live array reference, so element edits through it bypass change
                ' notification just as in the other array properties.
                Return Me.arrestChargesField
            End Get
            Set
                Me.arrestChargesField = value
                Me.RaisePropertyChanged("ArrestCharges")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Judicial", IsNullable:=false)>  _
        Public Property Judicials() As MatrixCrimReportJudicial()
            Get
                Return Me.judicialsField
            End Get
            Set
                Me.judicialsField = value
                Me.RaisePropertyChanged("Judicials")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Event", IsNullable:=false)>  _
        Public Property Events() As MatrixCrimReportEvent()
            Get
                Return Me.eventsField
            End Get
            Set
                ' Replacing the events list raises a notification, but events themselves are
                ' separate objects whose edits are not reported here.
                Me.eventsField = value
                Me.RaisePropertyChanged("Events")
            End Set
        End Property
        
        ''' <summary>
        ''' Per-instance event, independent of the events on the nested agency, charge, judicial and
        ''' event objects this arrest holds.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Snapshot of the delegate taken before the null test, for the same thread-race reason
            ' as in the classes above.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
