' Classes that the .NET XmlSerializer maps to and from parts of a risk XML response: suit totals,
' UCC filing figures, and judgment and lien summaries. JudgmentsType and LiensType each carry an
' array of detail records (JudgmentDetailType, LienDetailType), which in turn hold
' PrecisionDateTime and CodeDescType values. Every property reads and writes one private field,
' and its setter then calls the class's own RaisePropertyChanged with the property's name, so
' INotifyPropertyChanged subscribers hear about every assignment. Counts, amounts and times are
' kept as the raw strings from the XML and are never parsed here. The Order arguments fix the
' sequence in which each class's child elements are written and expected.
Imports Diamond.Common.Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects


''' <summary>
''' XmlType puts this type's child elements in the given URN namespace, so incoming XML whose
''' elements are in another namespace will not fill these properties. DebuggerStepThrough makes the
''' debugger step over these accessors instead of stopping inside them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class SuitsType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Stored as String, not a number, so whatever text the element held comes through unchanged; a
    ''' Nothing value makes the serializer omit the element on output, while an empty string writes
    ''' an empty element.
    ''' </summary>
    Private totalOpenSuitsField As String

    Private totalOpenSuitsAmountField As String

    ''' <summary>
    ''' Once one member of a class carries an Order, XmlSerializer requires all its serialized
    ''' members to have one; elements are written in ascending Order, so renumbering changes the XML
    ''' sequence.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
    Public Property TotalOpenSuits() As String
        Get
            Return Me.totalOpenSuitsField
        End Get
        Set(value As String)
            Me.totalOpenSuitsField = value
            ' There is no equality check, so assigning the same value again still raises
            ' PropertyChanged; the literal must match the property name exactly or bound listeners
            ' will look up the wrong property.
            Me.RaisePropertyChanged("TotalOpenSuits")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
    Public Property TotalOpenSuitsAmount() As String
        Get
            Return Me.totalOpenSuitsAmountField
        End Get
        Set(value As String)
            Me.totalOpenSuitsAmountField = value
            Me.RaisePropertyChanged("TotalOpenSuitsAmount")
        End Set
    End Property

    ''' <summary>
    ''' Visual Basic backs this event with a hidden field named PropertyChangedEvent, which
    ''' RaisePropertyChanged reads directly.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Reading the delegate into a local first means a handler removed on another thread
        ' between the check and the call cannot turn the call into a NullReferenceException.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' The delegate is Nothing when no handler is attached, in which case the notification is
        ' simply skipped.
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Same pattern as SuitsType with five string elements: TotalUCCFilings first, then the count,
''' active count and newest/oldest times in that order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class UCCFilingsType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private totalUCCFilingsField As String

    ''' <summary>
    ''' The field name's lowercase first letter is only the backing-field naming; the XML element
    ''' name comes from the property, UCCCount.
    ''' </summary>
    Private uCCCountField As String

    Private uCCActiveCountField As String

    Private uCCTimeNewestField As String

    Private uCCTimeOldestField As String

    ''' <summary>
    ''' Order 0 through 4 here means TotalUCCFilings is written first and UCCTimeOldest last.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
    Public Property TotalUCCFilings() As String
        Get
            Return Me.totalUCCFilingsField
        End Get
        Set(value As String)
            Me.totalUCCFilingsField = value
            Me.RaisePropertyChanged("TotalUCCFilings")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
    Public Property UCCCount() As String
        Get
            Return Me.uCCCountField
        End Get
        Set(value As String)
            Me.uCCCountField = value
            Me.RaisePropertyChanged("UCCCount")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
    Public Property UCCActiveCount() As String
        Get
            Return Me.uCCActiveCountField
        End Get
        Set(value As String)
            Me.uCCActiveCountField = value
            Me.RaisePropertyChanged("UCCActiveCount")
        End Set
    End Property

    ''' <summary>
    ''' Held as text, so ordering newest against oldest needs the caller to parse both strings
    ''' first; nothing here checks that the newest is later than the oldest.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
    Public Property UCCTimeNewest() As String
        Get
            Return Me.uCCTimeNewestField
        End Get
        Set(value As String)
            Me.uCCTimeNewestField = value
            Me.RaisePropertyChanged("UCCTimeNewest")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
    Public Property UCCTimeOldest() As String
        Get
            Return Me.uCCTimeOldestField
        End Get
        Set(value As String)
            Me.uCCTimeOldestField = value
            Me.RaisePropertyChanged("UCCTimeOldest")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Each class has its own copy of this helper and its own event, so a change to notification
    ''' behaviour has to be repeated in every class.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' One judgment record: a filing date, two coded values, and five string fields for document
''' number, location, amount, plaintiff and dispute flag, in Order 0 to 7.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class JudgmentDetailType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A nested complex element rather than text; left Nothing, no DateFiled element is written.
    ''' </summary>
    Private dateFiledField As PrecisionDateTime

    ''' <summary>
    ''' LegalType and LegalAction share the CodeDescType type but are separate elements with their
    ''' own Order slots, so swapping their Order values would swap their XML positions.
    ''' </summary>
    Private legalTypeField As CodeDescType

    Private legalActionField As CodeDescType

    Private documentNumberField As String

    Private filingLocationField As String

    Private liabilityAmountField As String

    Private plaintiffNameField As String

    Private disputeIndicatorField As String

    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
    Public Property DateFiled() As PrecisionDateTime
        Get
            Return Me.dateFiledField
        End Get
        Set(value As PrecisionDateTime)
            Me.dateFiledField = value
            Me.RaisePropertyChanged("DateFiled")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
    Public Property LegalType() As CodeDescType
        Get
            Return Me.legalTypeField
        End Get
        Set(value As CodeDescType)
            Me.legalTypeField = value
            Me.RaisePropertyChanged("LegalType")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
    Public Property LegalAction() As CodeDescType
        Get
            Return Me.legalActionField
        End Get
        Set(value As CodeDescType)
            Me.legalActionField = value
            Me.RaisePropertyChanged("LegalAction")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
    Public Property DocumentNumber() As String
        Get
            Return Me.documentNumberField
        End Get
        Set(value As String)
            Me.documentNumberField = value
            Me.RaisePropertyChanged("DocumentNumber")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
    Public Property FilingLocation() As String
        Get
            Return Me.filingLocationField
        End Get
        Set(value As String)
            Me.filingLocationField = value
            Me.RaisePropertyChanged("FilingLocation")
        End Set
    End Property

    ''' <summary>
    ''' The amount stays a string, so values such as "1,250.00" or "" reach callers unchanged and
    ''' any arithmetic must parse them first.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
    Public Property LiabilityAmount() As String
        Get
            Return Me.liabilityAmountField
        End Get
        Set(value As String)
            Me.liabilityAmountField = value
            Me.RaisePropertyChanged("LiabilityAmount")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
    Public Property PlaintiffName() As String
        Get
            Return Me.plaintiffNameField
        End Get
        Set(value As String)
            Me.plaintiffNameField = value
            Me.RaisePropertyChanged("PlaintiffName")
        End Set
    End Property

    ''' <summary>
    ''' DisputeIndicator takes the last position, Order 7; a new field added after it needs Order 8
    ''' or above to avoid clashing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>
    Public Property DisputeIndicator() As String
        Get
            Return Me.disputeIndicatorField
        End Get
        Set(value As String)
            Me.disputeIndicatorField = value
            Me.RaisePropertyChanged("DisputeIndicator")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Judgment summary: four total fields, then the repeated JudgementDetail records, then five
''' further count, dollar and time fields, all strings except the detail array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class JudgmentsType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private totalOriginalJudgementsFiledField As String

    Private totalOriginalJudgementsAmountField As String

    Private totalOpenJudgementsField As String

    Private totalOpenJudgementsAmountField As String

    ''' <summary>
    ''' The array reference is shared with callers through the property, so code that changes its
    ''' elements changes this object's contents directly.
    ''' </summary>
    Private judgementDetailField() As JudgmentDetailType

    Private judgementCountField As String

    Private judgementDollarTotalField As String

    Private judgementCount12mField As String

    Private judgementTimeNewestField As String

    Private judgementTimeOldestField As String

    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
    Public Property TotalOriginalJudgementsFiled() As String
        Get
            Return Me.totalOriginalJudgementsFiledField
        End Get
        Set(value As String)
            Me.totalOriginalJudgementsFiledField = value
            Me.RaisePropertyChanged("TotalOriginalJudgementsFiled")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
    Public Property TotalOriginalJudgementsAmount() As String
        Get
            Return Me.totalOriginalJudgementsAmountField
        End Get
        Set(value As String)
            Me.totalOriginalJudgementsAmountField = value
            Me.RaisePropertyChanged("TotalOriginalJudgementsAmount")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
    Public Property TotalOpenJudgements() As String
        Get
            Return Me.totalOpenJudgementsField
        End Get
        Set(value As String)
            Me.totalOpenJudgementsField = value
            Me.RaisePropertyChanged("TotalOpenJudgements")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
    Public Property TotalOpenJudgementsAmount() As String
        Get
            Return Me.totalOpenJudgementsAmountField
        End Get
        Set(value As String)
            Me.totalOpenJudgementsAmountField = value
            Me.RaisePropertyChanged("TotalOpenJudgementsAmount")
        End Set
    End Property

    ''' <summary>
    ''' Because the array is tagged with XmlElement and an explicit name, its items appear as
    ''' repeated JudgementDetail siblings with no wrapping element; for example three consecutive
    ''' JudgementDetail elements read back as an array of length 3 in document order, each becoming
    ''' one JudgmentDetailType.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("JudgementDetail", Order:=4)>
    Public Property JudgementDetail() As JudgmentDetailType()
        Get
            ' The explicit element name means renaming this property does not change the XML,
            ' unlike the other properties here, whose element names follow the property names.
            Return Me.judgementDetailField
        End Get
        Set(value As JudgmentDetailType())
            ' PropertyChanged fires only when the whole array is replaced; setting an individual
            ' element, such as JudgementDetail(0), raises nothing.
            Me.judgementDetailField = value
            Me.RaisePropertyChanged("JudgementDetail")
        End Set
    End Property

    ''' <summary>
    ''' With Order 5 this count is written after all JudgementDetail elements, so the detail items
    ''' sit between TotalOpenJudgementsAmount and JudgementCount.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
    Public Property JudgementCount() As String
        Get
            Return Me.judgementCountField
        End Get
        Set(value As String)
            Me.judgementCountField = value
            Me.RaisePropertyChanged("JudgementCount")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
    Public Property JudgementDollarTotal() As String
        Get
            Return Me.judgementDollarTotalField
        End Get
        Set(value As String)
            Me.judgementDollarTotalField = value
            Me.RaisePropertyChanged("JudgementDollarTotal")
        End Set
    End Property

    ''' <summary>
    ''' Text of the count over the period named in the element, passed through without parsing or
    ''' range checks.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>
    Public Property JudgementCount12m() As String
        Get
            Return Me.judgementCount12mField
        End Get
        Set(value As String)
            Me.judgementCount12mField = value
            Me.RaisePropertyChanged("JudgementCount12m")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>
    Public Property JudgementTimeNewest() As String
        Get
            Return Me.judgementTimeNewestField
        End Get
        Set(value As String)
            Me.judgementTimeNewestField = value
            Me.RaisePropertyChanged("JudgementTimeNewest")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>
    Public Property JudgementTimeOldest() As String
        Get
            Return Me.judgementTimeOldestField
        End Get
        Set(value As String)
            Me.judgementTimeOldestField = value
            Me.RaisePropertyChanged("JudgementTimeOldest")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raising is synchronous: handlers run on the thread that called the setter, before the setter
    ''' returns.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Lien record with the same layout as JudgmentDetailType for Order 0 to 5 and 7; Order 6 holds the
''' coded TaxLien value where the judgment record has PlaintiffName.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class LienDetailType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private dateFiledField As PrecisionDateTime

    Private legalTypeField As CodeDescType

    Private legalActionField As CodeDescType

    Private documentNumberField As String

    Private filingLocationField As String

    Private liabilityAmountField As String

    ''' <summary>
    ''' A CodeDescType element, not a string, so its content is the nested structure of that type.
    ''' </summary>
    Private taxLienField As CodeDescType

    Private disputeIndicatorField As String

    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
    Public Property DateFiled() As PrecisionDateTime
        Get
            Return Me.dateFiledField
        End Get
        Set(value As PrecisionDateTime)
            Me.dateFiledField = value
            Me.RaisePropertyChanged("DateFiled")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
    Public Property LegalType() As CodeDescType
        Get
            Return Me.legalTypeField
        End Get
        Set(value As CodeDescType)
            Me.legalTypeField = value
            Me.RaisePropertyChanged("LegalType")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
    Public Property LegalAction() As CodeDescType
        Get
            Return Me.legalActionField
        End Get
        Set(value As CodeDescType)
            Me.legalActionField = value
            Me.RaisePropertyChanged("LegalAction")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
    Public Property DocumentNumber() As String
        Get
            Return Me.documentNumberField
        End Get
        Set(value As String)
            Me.documentNumberField = value
            Me.RaisePropertyChanged("DocumentNumber")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
    Public Property FilingLocation() As String
        Get
            Return Me.filingLocationField
        End Get
        Set(value As String)
            Me.filingLocationField = value
            Me.RaisePropertyChanged("FilingLocation")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
    Public Property LiabilityAmount() As String
        Get
            Return Me.liabilityAmountField
        End Get
        Set(value As String)
            Me.liabilityAmountField = value
            Me.RaisePropertyChanged("LiabilityAmount")
        End Set
    End Property

    ''' <summary>
    ''' Order 6 places TaxLien between LiabilityAmount and DisputeIndicator in the written XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
    Public Property TaxLien() As CodeDescType
        Get
            Return Me.taxLienField
        End Get
        Set(value As CodeDescType)
            Me.taxLienField = value
            Me.RaisePropertyChanged("TaxLien")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>
    Public Property DisputeIndicator() As String
        Get
            Return Me.disputeIndicatorField
        End Get
        Set(value As String)
            Me.disputeIndicatorField = value
            Me.RaisePropertyChanged("DisputeIndicator")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Lien summary: four total fields, the repeated LienDetail records at Order 4, then LienCount and
''' LienDollarTotal.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class LiensType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private totalOriginalLiensFiledField As String

    ''' <summary>
    ''' Backing field for TotalOriginialLiensAmount; the spelling is kept the same in field,
    ''' property and notification name.
    ''' </summary>
    Private totalOriginialLiensAmountField As String

    Private totalOpenLiensField As String

    Private totalOpenLiensAmountField As String

    Private lienDetailField() As LienDetailType

    Private lienCountField As String

    Private lienDollarTotalField As String

    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
    Public Property TotalOriginalLiensFiled() As String
        Get
            Return Me.totalOriginalLiensFiledField
        End Get
        Set(value As String)
            Me.totalOriginalLiensFiledField = value
            Me.RaisePropertyChanged("TotalOriginalLiensFiled")
        End Set
    End Property

    ''' <summary>
    ''' The element name is taken from this property name as spelled, so renaming the property
    ''' changes the XML element it reads and writes and values under the current name would stop
    ''' being filled.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
    Public Property TotalOriginialLiensAmount() As String
        Get
            Return Me.totalOriginialLiensAmountField
        End Get
        Set(value As String)
            Me.totalOriginialLiensAmountField = value
            Me.RaisePropertyChanged("TotalOriginialLiensAmount")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
    Public Property TotalOpenLiens() As String
        Get
            Return Me.totalOpenLiensField
        End Get
        Set(value As String)
            Me.totalOpenLiensField = value
            Me.RaisePropertyChanged("TotalOpenLiens")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
    Public Property TotalOpenLiensAmount() As String
        Get
            Return Me.totalOpenLiensAmountField
        End Get
        Set(value As String)
            Me.totalOpenLiensAmountField = value
            Me.RaisePropertyChanged("TotalOpenLiensAmount")
        End Set
    End Property

    ''' <summary>
    ''' As with JudgementDetail, items are unwrapped repeated LienDetail siblings, each read into
    ''' one LienDetailType in document order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("LienDetail", Order:=4)>
    Public Property LienDetail() As LienDetailType()
        Get
            Return Me.lienDetailField
        End Get
        Set(value As LienDetailType())
            ' Only replacing the array notifies; edits to a LienDetailType inside it raise that
            ' item's own PropertyChanged, not this object's.
            Me.lienDetailField = value
            Me.RaisePropertyChanged("LienDetail")
        End Set
    End Property

    ''' <summary>
    ''' LienCount and LienDollarTotal follow every LienDetail element, and nothing here keeps them
    ''' consistent with the array's length or amounts.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
    Public Property LienCount() As String
        Get
            Return Me.lienCountField
        End Get
        Set(value As String)
            Me.lienCountField = value
            Me.RaisePropertyChanged("LienCount")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
    Public Property LienDollarTotal() As String
        Get
            Return Me.lienDollarTotalField
        End Get
        Set(value As String)
            Me.lienDollarTotalField = value
            Me.RaisePropertyChanged("LienDollarTotal")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Same guarded invoke as the other classes: the event delegate is copied to a local, checked
    ''' for Nothing, then called with this object and the property name.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

End Namespace
