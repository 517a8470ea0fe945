Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class CostSummaryRecordReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Each UInteger member here is paired with a Specified flag, because a value type cannot
        ''' be Nothing. XmlSerializer writes the element only when its flag is True, and sets the
        ''' flag True when it reads the element. A False flag therefore means absent, while True
        ''' with 0 means the report sent zero.
        ''' </summary>
        Private insuranceToValueField As UInteger

        ''' <summary>
        ''' Starts False, so a newly built report writes no InsuranceToValue element until a caller
        ''' sets this flag through its property, even if the amount has already been assigned.
        ''' </summary>
        Private insuranceToValueFieldSpecified As Boolean

        ''' <summary>
        ''' Like every UInteger in this class, this field starts at 0 and holds 0 through
        ''' 4294967295. The type alone rules out negative amounts, so no setter here needs a sign
        ''' check.
        ''' </summary>
        Private estimatedReplacementCostField As UInteger

        ''' <summary>
        ''' SerializableAttribute makes binary serialization store each private field under its own
        ''' name, flags included. Renaming a field such as this one stops data saved under the old
        ''' name from reading back into it.
        ''' </summary>
        Private estimatedReplacementCostFieldSpecified As Boolean

        ''' <summary>
        ''' Profit is stored on its own. No setter in this class computes it from the other cost
        ''' members, and changing it updates none of them.
        ''' </summary>
        Private profitField As UInteger

        Private profitFieldSpecified As Boolean

        ''' <summary>
        ''' ArchitectAmount, DebrisAmount and OverheadAmount are held separately. Nothing in this
        ''' class adds them into EstimatedReplacementCost or ActualCashValue, so a caller that
        ''' changes one amount must update any related total itself.
        ''' </summary>
        Private architectAmountField As UInteger

        Private architectAmountFieldSpecified As Boolean

        ''' <summary>
        ''' Tri-state members carry no Specified flag. The field starts at Unknown, and the
        ''' DefaultValue(0) on the property decides whether XmlSerializer leaves the element out.
        ''' </summary>
        Private salesTaxIncludedField As TriStateBoolean = TriStateBoolean.Unknown

        Private debrisAmountField As UInteger

        Private debrisAmountFieldSpecified As Boolean

        Private actualCashValueField As UInteger

        Private actualCashValueFieldSpecified As Boolean

        Private overheadAmountField As UInteger

        Private overheadAmountFieldSpecified As Boolean

        ''' <summary>
        ''' The two score members are UInteger like the amounts. A score that arrives in the XML
        ''' with a fractional part cannot be parsed into this type, so XmlSerializer fails the read
        ''' with an InvalidOperationException rather than rounding it.
        ''' </summary>
        Private estReplacementCostScoreField As UInteger

        Private estReplacementCostScoreFieldSpecified As Boolean

        Private actualCashValueScoreField As UInteger

        Private actualCashValueScoreFieldSpecified As Boolean

        ''' <summary>
        ''' With Option Strict Off, a Double or Decimal assigned here is converted implicitly,
        ''' rounding half to even: 2.5 becomes 2 and 3.5 becomes 4. A negative value, or one above
        ''' 4294967295, throws OverflowException before the setter body runs, so the field and the
        ''' event are untouched.
        ''' </summary>
        Public Property InsuranceToValue As UInteger
            Get
                ' Returns the stored field with no conversion or check. XmlSerializer calls this
                ' same getter when it writes the element, so what a caller reads here is exactly
                ' what would be sent.
                Return Me.insuranceToValueField
            End Get
            Set
                ' Setting an amount never sets its Specified flag. Callers building a report must
                ' set both, or the amount is left out of the XML even though it holds a value.
                Me.insuranceToValueField = value
                ' The field is stored before the event is raised, so a handler reading the
                ' property sees the new value. If a handler throws, the assignment has already
                ' happened. The event fires on every set, even when the value is unchanged.
                Me.RaisePropertyChanged("InsuranceToValue")
            End Set
        End Property
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer still pairs it with
        ''' InsuranceToValue through the name pattern &lt;member&gt;Specified, so renaming either
        ''' property breaks the pairing and the value is always written.
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property InsuranceToValueSpecified As Boolean
            Get
                ' Nothing else in this class reads the flag. The amount's getter and setter behave
                ' the same whether the flag is True or False.
                Return Me.insuranceToValueFieldSpecified
            End Get
            Set
                ' Because the flag and the amount are separate fields, setting this False keeps
                ' the stored amount. Turning it True again writes the old value, not 0.
                Me.insuranceToValueFieldSpecified = value
                ' The flag raises its own change event, so a listener sees two notifications when
                ' a caller sets a value and then its flag.
                Me.RaisePropertyChanged("InsuranceToValueSpecified")
            End Set
        End Property

        ''' <summary>
        ''' No XmlElement attribute names this member, so the element name comes from the property
        ''' name. Renaming the property changes what XmlSerializer writes and what it expects to
        ''' find when reading.
        ''' </summary>
        Public Property EstimatedReplacementCost As UInteger
            Get
                Return Me.estimatedReplacementCostField
            End Get
            Set
                Me.estimatedReplacementCostField = value
                ' The string passed here must match the property name exactly. Listeners that
                ' react to a particular name, such as data bindings, miss the change if a rename
                ' leaves this literal behind.
                Me.RaisePropertyChanged("EstimatedReplacementCost")
            End Set
        End Property
        ''' <summary>
        ''' Example: EstimatedReplacementCost = 350000 with this flag left False writes no element.
        ''' After setting the flag True, the output gains an EstimatedReplacementCost element
        ''' holding 350000. The two can be set in either order, because the serializer reads both
        ''' only at write time.
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property EstimatedReplacementCostSpecified As Boolean
            Get
                Return Me.estimatedReplacementCostFieldSpecified
            End Get
            Set
                Me.estimatedReplacementCostFieldSpecified = value
                Me.RaisePropertyChanged("EstimatedReplacementCostSpecified")
            End Set
        End Property

        Public Property Profit As UInteger
            Get
                Return Me.profitField
            End Get
            Set
                ' A caller copying values from one report to another must copy ProfitSpecified as
                ' well. Copying only Profit leaves the element out of the copy's XML.
                Me.profitField = value
                Me.RaisePropertyChanged("Profit")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ProfitSpecified As Boolean
            Get
                Return Me.profitFieldSpecified
            End Get
            Set
                Me.profitFieldSpecified = value
                Me.RaisePropertyChanged("ProfitSpecified")
            End Set
        End Property

        Public Property ArchitectAmount As UInteger
            Get
                Return Me.architectAmountField
            End Get
            Set
                Me.architectAmountField = value
                Me.RaisePropertyChanged("ArchitectAmount")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ArchitectAmountSpecified As Boolean
            Get
                Return Me.architectAmountFieldSpecified
            End Get
            Set
                Me.architectAmountFieldSpecified = value
                Me.RaisePropertyChanged("ArchitectAmountSpecified")
            End Set
        End Property
        ''' <summary>
        ''' DefaultValue affects only serialization: the element is omitted when the value equals
        ''' the default. On read, a missing element leaves the field at its initializer, Unknown.
        ''' </summary>
        <DefaultValueAttribute(0)>
        Public Property SalesTaxIncluded As TriStateBoolean
            Get
                Return Me.salesTaxIncludedField
            End Get
            Set
                ' Any TriStateBoolean value is stored as given, including an integer cast to the
                ' enum that names no member. The setter does no check of its own.
                Me.salesTaxIncludedField = value
                Me.RaisePropertyChanged("SalesTaxIncluded")
            End Set
        End Property

        Public Property DebrisAmount As UInteger
            Get
                Return Me.debrisAmountField
            End Get
            Set
                ' Like every setter in this class, this one only stores the value and notifies. It
                ' does not touch DebrisAmountSpecified, so a flag set True earlier stays True
                ' after the amount changes, and one left False stays False.
                Me.debrisAmountField = value
                Me.RaisePropertyChanged("DebrisAmount")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property DebrisAmountSpecified As Boolean
            Get
                Return Me.debrisAmountFieldSpecified
            End Get
            Set
                Me.debrisAmountFieldSpecified = value
                Me.RaisePropertyChanged("DebrisAmountSpecified")
            End Set
        End Property

        ''' <summary>
        ''' ActualCashValue and ActualCashValueScore are separate members with separate flags. A
        ''' score can be present in the XML while the amount is absent, or the reverse, so code
        ''' reading a response should check each flag on its own.
        ''' </summary>
        Public Property ActualCashValue As UInteger
            Get
                Return Me.actualCashValueField
            End Get
            Set
                Me.actualCashValueField = value
                Me.RaisePropertyChanged("ActualCashValue")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ActualCashValueSpecified As Boolean
            Get
                Return Me.actualCashValueFieldSpecified
            End Get
            Set
                Me.actualCashValueFieldSpecified = value
                Me.RaisePropertyChanged("ActualCashValueSpecified")
            End Set
        End Property

        Public Property OverheadAmount As UInteger
            Get
                Return Me.overheadAmountField
            End Get
            Set
                Me.overheadAmountField = value
                Me.RaisePropertyChanged("OverheadAmount")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property OverheadAmountSpecified As Boolean
            Get
                Return Me.overheadAmountFieldSpecified
            End Get
            Set
                Me.overheadAmountFieldSpecified = value
                Me.RaisePropertyChanged("OverheadAmountSpecified")
            End Set
        End Property

        Public Property EstReplacementCostScore As UInteger
            Get
                Return Me.estReplacementCostScoreField
            End Get
            Set
                Me.estReplacementCostScoreField = value
                Me.RaisePropertyChanged("EstReplacementCostScore")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property EstReplacementCostScoreSpecified As Boolean
            Get
                Return Me.estReplacementCostScoreFieldSpecified
            End Get
            Set
                Me.estReplacementCostScoreFieldSpecified = value
                Me.RaisePropertyChanged("EstReplacementCostScoreSpecified")
            End Set
        End Property

        Public Property ActualCashValueScore As UInteger
            Get
                Return Me.actualCashValueScoreField
            End Get
            Set
                Me.actualCashValueScoreField = value
                Me.RaisePropertyChanged("ActualCashValueScore")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ActualCashValueScoreSpecified As Boolean
            Get
                Return Me.actualCashValueScoreFieldSpecified
            End Get
            Set
                ' Clearing this flag after a read makes a later write omit ActualCashValueScore.
                ' The getter still returns the score that was read, because the value field is
                ' left untouched.
                Me.actualCashValueScoreFieldSpecified = value
                Me.RaisePropertyChanged("ActualCashValueScoreSpecified")
            End Set
        End Property

        ''' <summary>
        ''' With SerializableAttribute on the class, binary serialization also walks the handlers
        ''' held by this event. Each subscriber must itself be serializable at that moment.
        ''' XmlSerializer ignores the event.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' The event is raised synchronously on the caller's thread. With no subscribers,
        ''' RaiseEvent does nothing, which is the case while XmlSerializer fills a new instance
        ''' through these setters. Subclasses can call this for their own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            ' Handlers run in the order they were added, and a handler added twice runs twice. An
            ' exception thrown by a handler stops the handlers after it and propagates out of
            ' whichever property setter called this method, after that setter has already stored
            ' its value.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PropertyAttributesReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' String members have no Specified flag. XmlSerializer omits a string that is Nothing and
        ''' writes an empty element for an empty string, so Nothing and "" reach the service
        ''' differently.
        ''' </summary>
        Private livingAreaSFField As UInteger

        ''' <summary>
        ''' False until set, so a new report leaves the living area out of the XML even though
        ''' LivingAreaSF reads 0.
        ''' </summary>
        Private livingAreaSFFieldSpecified As Boolean

        ''' <summary>
        ''' Stories and Baths are Double so that fractional values such as 1.5 stories or 2.5 baths
        ''' survive. Under Option Strict Off, the UInteger counts in this class would round such
        ''' values, turning 2.5 into 2.
        ''' </summary>
        Private storiesField As Double

        Private storiesFieldSpecified As Boolean

        Private bedroomsField As UInteger

        Private bedroomsFieldSpecified As Boolean

        Private bathsField As Double

        Private bathsFieldSpecified As Boolean

        Private fireplacesField As UInteger

        Private fireplacesFieldSpecified As Boolean

        Private poolField As TriStateBoolean = TriStateBoolean.Unknown

        Private acField As TriStateBoolean = TriStateBoolean.Unknown

        ''' <summary>
        ''' YearBuilt and EffectiveYearBuilt are separate fields. Nothing compares them with each
        ''' other or checks either against a range of plausible years.
        ''' </summary>
        Private yearBuiltField As UInteger

        Private yearBuiltFieldSpecified As Boolean

        Private slopeCodeField As String

        Private slopeField As String

        Private qualityOfStructCodeField As String

        Private qualityOfStructField As String

        ''' <summary>
        ''' Stored and written as given. No code in this class creates, formats or validates the
        ''' identifier.
        ''' </summary>
        Private replacementCostReportIdField As String

        ''' <summary>
        ''' A whole-number amount with its own Specified flag, following the same rules as the cost
        ''' amounts in CostSummaryRecordReport. Nothing in this class links it to any of those
        ''' members.
        ''' </summary>
        Private policyCoverageValueField As UInteger

        Private policyCoverageValueFieldSpecified As Boolean

        Private fireplaceIndicatorField As TriStateBoolean = TriStateBoolean.Unknown

        Private unitsField As UInteger

        Private unitsFieldSpecified As Boolean

        Private roomsField As UInteger

        Private roomsFieldSpecified As Boolean

        Private fullBathsField As UInteger

        Private fullBathsFieldSpecified As Boolean

        Private halfBathsField As UInteger

        Private halfBathsFieldSpecified As Boolean

        Private bathFixturesField As UInteger

        Private bathFixturesFieldSpecified As Boolean

        Private effectiveYearBuiltField As UInteger

        Private effectiveYearBuiltFieldSpecified As Boolean

        Private conditionOfStructureCodeField As String

        Private conditionOfStructureField As String

        Private buildingAreaSFField As UInteger

        Private buildingAreaSFFieldSpecified As Boolean

        Private groundFloorAreaSFField As UInteger

        Private groundFloorAreaSFFieldSpecified As Boolean

        Private basementAreaSFField As UInteger

        Private basementAreaSFFieldSpecified As Boolean

        Private garageAreaSFField As UInteger

        Private garageAreaSFFieldSpecified As Boolean

        ''' <summary>
        ''' Free text. No enum or fixed list limits what a caller can place here, so any value the
        ''' caller supplies reaches the XML unchanged.
        ''' </summary>
        Private typeOfResidenceField As String

        Private floodZonePanelNumberField As String

        ''' <summary>
        ''' StoriesType is a string kept apart from the numeric Stories. Setting either one leaves
        ''' the other as it was, and only Stories has a Specified flag.
        ''' </summary>
        Private storiesTypeField As String

        Public Property LivingAreaSF As UInteger
            Get
                Return Me.livingAreaSFField
            End Get
            Set
                Me.livingAreaSFField = value
                Me.RaisePropertyChanged("LivingAreaSF")
            End Set
        End Property
        ''' <summary>
        ''' Example: for a living area of 1850, a caller sets LivingAreaSF to 1850 and this flag to
        ''' True, and the output holds a LivingAreaSF element with 1850. Reading XML that lacks the
        ''' element leaves the property at 0 and this flag at False.
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property LivingAreaSFSpecified As Boolean
            Get
                Return Me.livingAreaSFFieldSpecified
            End Get
            Set
                Me.livingAreaSFFieldSpecified = value
                Me.RaisePropertyChanged("LivingAreaSFSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Any Double is stored, including negative values, NaN and infinities. Neither the type
        ''' nor the setter excludes them, unlike the UInteger members, which cannot hold a negative
        ''' value.
        ''' </summary>
        Public Property Stories As Double
            Get
                Return Me.storiesField
            End Get
            Set
                Me.storiesField = value
                Me.RaisePropertyChanged("Stories")
            End Set
        End Property
        ''' <summary>
        ''' Example: Stories = 1.5 with this flag True is written as 1.5. With the flag False, the
        ''' 1.5 stays in memory but never reaches the XML.
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property StoriesSpecified As Boolean
            Get
                Return Me.storiesFieldSpecified
            End Get
            Set
                Me.storiesFieldSpecified = value
                Me.RaisePropertyChanged("StoriesSpecified")
            End Set
        End Property

        Public Property Bedrooms As UInteger
            Get
                Return Me.bedroomsField
            End Get
            Set
                Me.bedroomsField = value
                Me.RaisePropertyChanged("Bedrooms")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property BedroomsSpecified As Boolean
            Get
                Return Me.bedroomsFieldSpecified
            End Get
            Set
                Me.bedroomsFieldSpecified = value
                Me.RaisePropertyChanged("BedroomsSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Baths is kept apart from FullBaths, HalfBaths and BathFixtures. None of these is derived
        ''' from the others or kept in step with them.
        ''' </summary>
        Public Property Baths As Double
            Get
                Return Me.bathsField
            End Get
            Set
                Me.bathsField = value
                Me.RaisePropertyChanged("Baths")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property BathsSpecified As Boolean
            Get
                Return Me.bathsFieldSpecified
            End Get
            Set
                Me.bathsFieldSpecified = value
                Me.RaisePropertyChanged("BathsSpecified")
            End Set
        End Property

        Public Property Fireplaces As UInteger
            Get
                Return Me.fireplacesField
            End Get
            Set
                Me.fireplacesField = value
                Me.RaisePropertyChanged("Fireplaces")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property FireplacesSpecified As Boolean
            Get
                Return Me.fireplacesFieldSpecified
            End Get
            Set
                Me.fireplacesFieldSpecified = value
                Me.RaisePropertyChanged("FireplacesSpecified")
            End Set
        End Property
        ''' <summary>
        ''' Pool, AC and FireplaceIndicator follow the same rule as SalesTaxIncluded: no Specified
        ''' flag, a starting value of Unknown, and omission governed by DefaultValue(0).
        ''' </summary>
        <DefaultValueAttribute(0)>
        Public Property Pool As TriStateBoolean
            Get
                Return Me.poolField
            End Get
            Set
                Me.poolField = value
                Me.RaisePropertyChanged("Pool")
            End Set
        End Property
        ''' <summary>
        ''' Each of the three indicators keeps its own field and starts at Unknown independently.
        ''' Setting Pool leaves AC and FireplaceIndicator unchanged.
        ''' </summary>
        <DefaultValueAttribute(0)>
        Public Property AC As TriStateBoolean
            Get
                Return Me.acField
            End Get
            Set
                Me.acField = value
                Me.RaisePropertyChanged("AC")
            End Set
        End Property

        ''' <summary>
        ''' There is no range check. Values such as 1900 and 99999 are stored alike and are both
        ''' written once YearBuiltSpecified is True.
        ''' </summary>
        Public Property YearBuilt As UInteger
            Get
                Return Me.yearBuiltField
            End Get
            Set
                Me.yearBuiltField = value
                Me.RaisePropertyChanged("YearBuilt")
            End Set
        End Property
        ''' <summary>
        ''' A YearBuilt of 0 with this flag True is written as 0. Leave the flag False when the year
        ''' is not known.
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property YearBuiltSpecified As Boolean
            Get
                Return Me.yearBuiltFieldSpecified
            End Get
            Set
                Me.yearBuiltFieldSpecified = value
                Me.RaisePropertyChanged("YearBuiltSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Each code and its text, such as SlopeCode and Slope, are set independently. Nothing here
        ''' keeps a pair in step.
        ''' </summary>
        Public Property SlopeCode As String
            Get
                Return Me.slopeCodeField
            End Get
            Set
                Me.slopeCodeField = value
                Me.RaisePropertyChanged("SlopeCode")
            End Set
        End Property

        Public Property Slope As String
            Get
                Return Me.slopeField
            End Get
            Set
                Me.slopeField = value
                Me.RaisePropertyChanged("Slope")
            End Set
        End Property

        Public Property QualityOfStructCode As String
            Get
                Return Me.qualityOfStructCodeField
            End Get
            Set
                Me.qualityOfStructCodeField = value
                Me.RaisePropertyChanged("QualityOfStructCode")
            End Set
        End Property

        Public Property QualityOfStruct As String
            Get
                Return Me.qualityOfStructField
            End Get
            Set
                Me.qualityOfStructField = value
                Me.RaisePropertyChanged("QualityOfStruct")
            End Set
        End Property

        Public Property ReplacementCostReportId As String
            Get
                Return Me.replacementCostReportIdField
            End Get
            Set
                Me.replacementCostReportIdField = value
                Me.RaisePropertyChanged("ReplacementCostReportId")
            End Set
        End Property

        Public Property PolicyCoverageValue As UInteger
            Get
                Return Me.policyCoverageValueField
            End Get
            Set
                Me.policyCoverageValueField = value
                Me.RaisePropertyChanged("PolicyCoverageValue")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property PolicyCoverageValueSpecified As Boolean
            Get
                Return Me.policyCoverageValueFieldSpecified
            End Get
            Set
                Me.policyCoverageValueFieldSpecified = value
                Me.RaisePropertyChanged("PolicyCoverageValueSpecified")
            End Set
        End Property
        ''' <summary>
        ''' FireplaceIndicator and the Fireplaces count are separate members. Setting one does not
        ''' change the other.
        ''' </summary>
        <DefaultValueAttribute(0)>
        Public Property FireplaceIndicator As TriStateBoolean
            Get
                Return Me.fireplaceIndicatorField
            End Get
            Set
                Me.fireplaceIndicatorField = value
                Me.RaisePropertyChanged("FireplaceIndicator")
            End Set
        End Property

        ''' <summary>
        ''' Units, Rooms and Bedrooms are stored apart. No member here multiplies one by another or
        ''' checks that the counts agree.
        ''' </summary>
        Public Property Units As UInteger
            Get
                Return Me.unitsField
            End Get
            Set
                Me.unitsField = value
                Me.RaisePropertyChanged("Units")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property UnitsSpecified As Boolean
            Get
                Return Me.unitsFieldSpecified
            End Get
            Set
                Me.unitsFieldSpecified = value
                Me.RaisePropertyChanged("UnitsSpecified")
            End Set
        End Property

        Public Property Rooms As UInteger
            Get
                Return Me.roomsField
            End Get
            Set
                Me.roomsField = value
                Me.RaisePropertyChanged("Rooms")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property RoomsSpecified As Boolean
            Get
                Return Me.roomsFieldSpecified
            End Get
            Set
                Me.roomsFieldSpecified = value
                Me.RaisePropertyChanged("RoomsSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Example: FullBaths 2 and HalfBaths 1, with both flags True, produce two elements. Baths
        ''' is written only if BathsSpecified is also True, and then with whatever value the caller
        ''' gave it.
        ''' </summary>
        Public Property FullBaths As UInteger
            Get
                Return Me.fullBathsField
            End Get
            Set
                Me.fullBathsField = value
                Me.RaisePropertyChanged("FullBaths")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property FullBathsSpecified As Boolean
            Get
                Return Me.fullBathsFieldSpecified
            End Get
            Set
                Me.fullBathsFieldSpecified = value
                Me.RaisePropertyChanged("FullBathsSpecified")
            End Set
        End Property

        Public Property HalfBaths As UInteger
            Get
                Return Me.halfBathsField
            End Get
            Set
                Me.halfBathsField = value
                Me.RaisePropertyChanged("HalfBaths")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property HalfBathsSpecified As Boolean
            Get
                Return Me.halfBathsFieldSpecified
            End Get
            Set
                Me.halfBathsFieldSpecified = value
                Me.RaisePropertyChanged("HalfBathsSpecified")
            End Set
        End Property

        Public Property BathFixtures As UInteger
            Get
                Return Me.bathFixturesField
            End Get
            Set
                Me.bathFixturesField = value
                Me.RaisePropertyChanged("BathFixtures")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property BathFixturesSpecified As Boolean
            Get
                Return Me.bathFixturesFieldSpecified
            End Get
            Set
                Me.bathFixturesFieldSpecified = value
                Me.RaisePropertyChanged("BathFixturesSpecified")
            End Set
        End Property

        Public Property EffectiveYearBuilt As UInteger
            Get
                Return Me.effectiveYearBuiltField
            End Get
            Set
                Me.effectiveYearBuiltField = value
                Me.RaisePropertyChanged("EffectiveYearBuilt")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property EffectiveYearBuiltSpecified As Boolean
            Get
                Return Me.effectiveYearBuiltFieldSpecified
            End Get
            Set
                Me.effectiveYearBuiltFieldSpecified = value
                Me.RaisePropertyChanged("EffectiveYearBuiltSpecified")
            End Set
        End Property

        Public Property ConditionOfStructureCode As String
            Get
                Return Me.conditionOfStructureCodeField
            End Get
            Set
                Me.conditionOfStructureCodeField = value
                Me.RaisePropertyChanged("ConditionOfStructureCode")
            End Set
        End Property

        Public Property ConditionOfStructure As String
            Get
                Return Me.conditionOfStructureField
            End Get
            Set
                Me.conditionOfStructureField = value
                Me.RaisePropertyChanged("ConditionOfStructure")
            End Set
        End Property

        ''' <summary>
        ''' The area members are independent. No sum or bound ties BuildingAreaSF to the living,
        ''' ground floor, basement or garage areas.
        ''' </summary>
        Public Property BuildingAreaSF As UInteger
            Get
                Return Me.buildingAreaSFField
            End Get
            Set
                Me.buildingAreaSFField = value
                Me.RaisePropertyChanged("BuildingAreaSF")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property BuildingAreaSFSpecified As Boolean
            Get
                Return Me.buildingAreaSFFieldSpecified
            End Get
            Set
                Me.buildingAreaSFFieldSpecified = value
                Me.RaisePropertyChanged("BuildingAreaSFSpecified")
            End Set
        End Property

        Public Property GroundFloorAreaSF As UInteger
            Get
                Return Me.groundFloorAreaSFField
            End Get
            Set
                Me.groundFloorAreaSFField = value
                Me.RaisePropertyChanged("GroundFloorAreaSF")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property GroundFloorAreaSFSpecified As Boolean
            Get
                Return Me.groundFloorAreaSFFieldSpecified
            End Get
            Set
                Me.groundFloorAreaSFFieldSpecified = value
                Me.RaisePropertyChanged("GroundFloorAreaSFSpecified")
            End Set
        End Property

        Public Property BasementAreaSF As UInteger
            Get
                Return Me.basementAreaSFField
            End Get
            Set
                Me.basementAreaSFField = value
                Me.RaisePropertyChanged("BasementAreaSF")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property BasementAreaSFSpecified As Boolean
            Get
                Return Me.basementAreaSFFieldSpecified
            End Get
            Set
                Me.basementAreaSFFieldSpecified = value
                Me.RaisePropertyChanged("BasementAreaSFSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Example: GarageAreaSF 480 with its flag True is written even when BuildingAreaSF is
        ''' absent, because each flag governs only its own member.
        ''' </summary>
        Public Property GarageAreaSF As UInteger
            Get
                Return Me.garageAreaSFField
            End Get
            Set
                Me.garageAreaSFField = value
                Me.RaisePropertyChanged("GarageAreaSF")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property GarageAreaSFSpecified As Boolean
            Get
                Return Me.garageAreaSFFieldSpecified
            End Get
            Set
                Me.garageAreaSFFieldSpecified = value
                Me.RaisePropertyChanged("GarageAreaSFSpecified")
            End Set
        End Property

        Public Property TypeOfResidence As String
            Get
                Return Me.typeOfResidenceField
            End Get
            Set
                Me.typeOfResidenceField = value
                Me.RaisePropertyChanged("TypeOfResidence")
            End Set
        End Property

        ''' <summary>
        ''' Kept as a string, so a panel number passes through exactly as given, including leading
        ''' zeros or letters.
        ''' </summary>
        Public Property FloodZonePanelNumber As String
            Get
                Return Me.floodZonePanelNumberField
            End Get
            Set
                ' No trimming or padding is applied, so any spaces around the value are stored and
                ' written along with it.
                Me.floodZonePanelNumberField = value
                Me.RaisePropertyChanged("FloodZonePanelNumber")
            End Set
        End Property

        Public Property StoriesType As String
            Get
                Return Me.storiesTypeField
            End Get
            Set
                Me.storiesTypeField = value
                Me.RaisePropertyChanged("StoriesType")
            End Set
        End Property

        ''' <summary>
        ''' This class declares its own event and raiser rather than sharing a base with
        ''' CostSummaryRecordReport. A subscriber must therefore attach to each report object
        ''' separately to hear its changes.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        Protected Sub RaisePropertyChanged(propertyName As String)
            ' Every setter in this class calls this method, the Specified flags included. A
            ' handler that filters by name must accept both a value's name and its flag's name to
            ' see a complete update.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PropertyCharacteristicRecordReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A single characteristic entry. Category, Material, Quality and Condition each pair with
        ''' a Desc text that is set independently. Numeric members follow the same Specified rule as
        ''' the other report classes.
        ''' </summary>
        Private categoryField As String

        Private categoryDescField As String

        Private materialField As String

        Private materialDescField As String

        ''' <summary>
        ''' A Double, unlike the whole-number ErcValue members, so a fraction assigned from code is
        ''' kept as given rather than rounded on assignment.
        ''' </summary>
        Private valueField As Double

        Private valueFieldSpecified As Boolean

        Private qualityField As String

        Private qualityDescField As String

        Private conditionField As String

        Private conditionDescField As String

        ''' <summary>
        ''' Age is stored as given. Nothing in this class relates it to YearBuilt or
        ''' EffectiveYearBuilt in PropertyAttributesReport, or checks it against them.
        ''' </summary>
        Private ageField As UInteger

        Private ageFieldSpecified As Boolean

        ''' <summary>
        ''' ErcValue, LowErcValue and HighErcValue each carry their own flag, so any subset of the
        ''' three can appear in one record and the others are simply absent.
        ''' </summary>
        Private ercValueField As UInteger

        Private ercValueFieldSpecified As Boolean

        Private lowErcValueField As UInteger

        Private lowErcValueFieldSpecified As Boolean

        Private highErcValueField As UInteger

        Private highErcValueFieldSpecified As Boolean

        Private livingAreaIndicatorField As TriStateBoolean = TriStateBoolean.Unknown

        Public Property Category As String
            Get
                ' Returns Nothing on a new instance, because no initializer sets the string fields
                ' in this class. A read of XML that lacks the element leaves it Nothing as well.
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
                Me.RaisePropertyChanged("Category")
            End Set
        End Property

        Public Property CategoryDesc As String
            Get
                Return Me.categoryDescField
            End Get
            Set
                Me.categoryDescField = value
                Me.RaisePropertyChanged("CategoryDesc")
            End Set
        End Property

        Public Property Material As String
            Get
                Return Me.materialField
            End Get
            Set
                Me.materialField = value
                Me.RaisePropertyChanged("Material")
            End Set
        End Property

        Public Property MaterialDesc As String
            Get
                Return Me.materialDescField
            End Get
            Set
                Me.materialDescField = value
                Me.RaisePropertyChanged("MaterialDesc")
            End Set
        End Property

        Public Property Value As Double
            Get
                Return Me.valueField
            End Get
            Set
                ' Inside this Set, value is the setter's implicit parameter, not the property
                ' named Value. VB is case-insensitive, so the two names collide here and the
                ' parameter takes precedence.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        ''' <summary>
        ''' Example: Value = 12.75 with this flag True writes 12.75. Value left at 0 with this flag
        ''' True writes 0, which a reader cannot tell apart from a real zero.
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ValueSpecified As Boolean
            Get
                Return Me.valueFieldSpecified
            End Get
            Set
                Me.valueFieldSpecified = value
                Me.RaisePropertyChanged("ValueSpecified")
            End Set
        End Property

        Public Property Quality As String
            Get
                Return Me.qualityField
            End Get
            Set
                Me.qualityField = value
                Me.RaisePropertyChanged("Quality")
            End Set
        End Property

        Public Property QualityDesc As String
            Get
                Return Me.qualityDescField
            End Get
            Set
                Me.qualityDescField = value
                Me.RaisePropertyChanged("QualityDesc")
            End Set
        End Property

        Public Property Condition As String
            Get
                Return Me.conditionField
            End Get
            Set
                Me.conditionField = value
                Me.RaisePropertyChanged("Condition")
            End Set
        End Property

        Public Property ConditionDesc As String
            Get
                Return Me.conditionDescField
            End Get
            Set
                Me.conditionDescField = value
                Me.RaisePropertyChanged("ConditionDesc")
            End Set
        End Property

        Public Property Age As UInteger
            Get
                Return Me.ageField
            End Get
            Set
                Me.ageField = value
                Me.RaisePropertyChanged("Age")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property AgeSpecified As Boolean
            Get
                Return Me.ageFieldSpecified
            End Get
            Set
                Me.ageFieldSpecified = value
                Me.RaisePropertyChanged("AgeSpecified")
            End Set
        End Property

        Public Property ErcValue As UInteger
            Get
                Return Me.ercValueField
            End Get
            Set
                Me.ercValueField = value
                Me.RaisePropertyChanged("ErcValue")
            End Set
        End Property
        ''' <summary>
        ''' Example: ErcValue = 250000 with this flag True writes that number. After reading XML
        ''' that lacks the element, ErcValue is 0 and this flag is False.
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ErcValueSpecified As Boolean
            Get
                Return Me.ercValueFieldSpecified
            End Get
            Set
                Me.ercValueFieldSpecified = value
                Me.RaisePropertyChanged("ErcValueSpecified")
            End Set
        End Property

        ''' <summary>
        ''' LowErcValue, ErcValue and HighErcValue are stored as given. Nothing here checks that low
        ''' is at most high, or that ErcValue lies between them.
        ''' </summary>
        Public Property LowErcValue As UInteger
            Get
                Return Me.lowErcValueField
            End Get
            Set
                Me.lowErcValueField = value
                Me.RaisePropertyChanged("LowErcValue")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property LowErcValueSpecified As Boolean
            Get
                Return Me.lowErcValueFieldSpecified
            End Get
            Set
                Me.lowErcValueFieldSpecified = value
                Me.RaisePropertyChanged("LowErcValueSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Example: LowErcValue 300000 and HighErcValue 200000, both flagged True, are written
        ''' exactly as given. No swapping or correction happens anywhere in this class.
        ''' </summary>
        Public Property HighErcValue As UInteger
            Get
                Return Me.highErcValueField
            End Get
            Set
                Me.highErcValueField = value
                Me.RaisePropertyChanged("HighErcValue")
            End Set
        End Property
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property HighErcValueSpecified As Boolean
            Get
                Return Me.highErcValueFieldSpecified
            End Get
            Set
                Me.highErcValueFieldSpecified = value
                Me.RaisePropertyChanged("HighErcValueSpecified")
            End Set
        End Property
        ''' <summary>
        ''' LivingAreaIndicator has no Specified flag. It starts at Unknown, and DefaultValue(0)
        ''' decides whether it is written.
        ''' </summary>
        <DefaultValueAttribute(0)>
        Public Property LivingAreaIndicator As TriStateBoolean
            Get
                Return Me.livingAreaIndicatorField
            End Get
            Set
                Me.livingAreaIndicatorField = value
                Me.RaisePropertyChanged("LivingAreaIndicator")
            End Set
        End Property

        ''' <summary>
        ''' The same binary serialization rule applies: subscribers held by this event are
        ''' serialized with the object.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' The raiser is Protected and the class can be inherited, so a derived class can raise
        ''' change events under any name, including names of properties that neither class declares.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
