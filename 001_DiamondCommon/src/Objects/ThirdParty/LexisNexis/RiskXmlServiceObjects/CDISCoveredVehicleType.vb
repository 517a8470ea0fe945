' Describes one covered vehicle in a policy result, mapped by XmlSerializer to an ordered element
' sequence in the class's XML namespace. Most values are plain strings and dates, while
' VehicleCoverages and LienHolders are wrapped lists and Deductibles is a nested
' CDISDeductiblesType element. The Order values fix the sequence of child elements, and once Order
' is used on one element member XmlSerializer requires it on all of them, so a new element member
' needs its own Order number. Every setter assigns the backing field and then raises
' PropertyChanged with the literal property name, so renaming a property also means changing that
' string.
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.CodeDom.Compiler

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
    <SerializableAttribute()> _
    <DebuggerStepThroughAttribute()> _
    <DesignerCategoryAttribute("code")> _
    <XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class CDISCoveredVehicleType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private vinField As String

        ''' <summary>
        ''' Year is held as text, so no numeric parsing or range check happens here and any string,
        ''' including an empty one, passes through unchanged.
        ''' </summary>
        Private yearField As String

        Private makeField As String

        Private modelField As String

        Private typeField As String

        ''' <summary>
        ''' The date fields have no Specified companion, so XmlSerializer always writes them; one
        ''' that was never set goes out as DateTime.MinValue rather than being left out.
        ''' </summary>
        Private notificationDateField As Date

        Private fromDateField As Date

        Private toDateField As Date

        Private leasedIndicatorField As String

        Private businessUseIndicatorField As String

        ''' <summary>
        ''' Null leaves the VehicleCoverages wrapper out of the XML, while an empty array writes the
        ''' wrapper with no Coverage children.
        ''' </summary>
        Private vehicleCoveragesField() As CDISCoverageType

        Private deductiblesField As CDISDeductiblesType

        Private rideShareIndicatorField As String

        Private probableMandatedLimitsIndicatorField As String

        Private leasedVehicleIndicatorField As String

        Private lienHoldersField() As CDISLienHolderType

        ''' <summary>
        ''' Vin, at Order 0, opens the vehicle's sequence; the Order values here run from 0 to 15
        ''' without gaps, in declaration order.
        ''' </summary>
        <XmlElementAttribute(Order:=0)> _
        Public Property Vin() As String
            Get
                Return Me.vinField
            End Get
            Set(ByVal value As String)
                Me.vinField = value
                Me.RaisePropertyChanged("Vin")
            End Set
        End Property

        <XmlElementAttribute(Order:=1)> _
        Public Property Year() As String
            Get
                Return Me.yearField
            End Get
            Set(ByVal value As String)
                Me.yearField = value
                Me.RaisePropertyChanged("Year")
            End Set
        End Property

        <XmlElementAttribute(Order:=2)> _
        Public Property Make() As String
            Get
                Return Me.makeField
            End Get
            Set(ByVal value As String)
                Me.makeField = value
                Me.RaisePropertyChanged("Make")
            End Set
        End Property

        <XmlElementAttribute(Order:=3)> _
        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set(ByVal value As String)
                Me.modelField = value
                Me.RaisePropertyChanged("Model")
            End Set
        End Property

        <XmlElementAttribute(Order:=4)> _
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As String)
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        ''' <summary>
        ''' No DataType is given, so NotificationDate, FromDate and ToDate are written in
        ''' xs:dateTime form, including the time portion, rather than as date-only values.
        ''' </summary>
        <XmlElementAttribute(Order:=5)> _
        Public Property NotificationDate() As Date
            Get
                Return Me.notificationDateField
            End Get
            Set(ByVal value As Date)
                Me.notificationDateField = value
                Me.RaisePropertyChanged("NotificationDate")
            End Set
        End Property

        <XmlElementAttribute(Order:=6)> _
        Public Property FromDate() As Date
            Get
                Return Me.fromDateField
            End Get
            Set(ByVal value As Date)
                Me.fromDateField = value
                Me.RaisePropertyChanged("FromDate")
            End Set
        End Property

        ''' <summary>
        ''' Nothing here checks that ToDate falls after FromDate; any pair is stored as given.
        ''' </summary>
        <XmlElementAttribute(Order:=7)> _
        Public Property ToDate() As Date
            Get
                Return Me.toDateField
            End Get
            Set(ByVal value As Date)
                Me.toDateField = value
                Me.RaisePropertyChanged("ToDate")
            End Set
        End Property

        ''' <summary>
        ''' LeasedIndicator (Order 8) and LeasedVehicleIndicator (Order 14) are separate elements,
        ''' and setting one does not touch the other.
        ''' </summary>
        <XmlElementAttribute(Order:=8)> _
        Public Property LeasedIndicator() As String
            Get
                Return Me.leasedIndicatorField
            End Get
            Set(ByVal value As String)
                Me.leasedIndicatorField = value
                Me.RaisePropertyChanged("LeasedIndicator")
            End Set
        End Property

        <XmlElementAttribute(Order:=9)> _
        Public Property BusinessUseIndicator() As String
            Get
                Return Me.businessUseIndicatorField
            End Get
            Set(ByVal value As String)
                Me.businessUseIndicatorField = value
                Me.RaisePropertyChanged("BusinessUseIndicator")
            End Set
        End Property

        ''' <summary>
        ''' XmlArray writes a VehicleCoverages wrapper holding one Coverage element per
        ''' CDISCoverageType; with IsNullable false, a null entry gets no xsi:nil placeholder.
        ''' </summary>
        <XmlArrayAttribute(Order:=10),  _
         XmlArrayItemAttribute("Coverage", IsNullable:=false)> _
        Public Property VehicleCoverages() As CDISCoverageType()
            Get
                Return Me.vehicleCoveragesField
            End Get
            Set(ByVal value As CDISCoverageType())
                Me.vehicleCoveragesField = value
                Me.RaisePropertyChanged("VehicleCoverages")
            End Set
        End Property

        ''' <summary>
        ''' Deductibles is a single nested element, not a list; leaving it Nothing omits the
        ''' element.
        ''' </summary>
        <XmlElementAttribute(Order:=11)> _
        Public Property Deductibles() As CDISDeductiblesType
            Get
                Return Me.deductiblesField
            End Get
            Set(ByVal value As CDISDeductiblesType)
                Me.deductiblesField = value
                Me.RaisePropertyChanged("Deductibles")
            End Set
        End Property

        <XmlElementAttribute(Order:=12)> _
        Public Property RideShareIndicator() As String
            Get
                Return Me.rideShareIndicatorField
            End Get
            Set(ByVal value As String)
                Me.rideShareIndicatorField = value
                Me.RaisePropertyChanged("RideShareIndicator")
            End Set
        End Property

        <XmlElementAttribute(Order:=13)> _
        Public Property ProbableMandatedLimitsIndicator() As String
            Get
                Return Me.probableMandatedLimitsIndicatorField
            End Get
            Set(ByVal value As String)
                Me.probableMandatedLimitsIndicatorField = value
                Me.RaisePropertyChanged("ProbableMandatedLimitsIndicator")
            End Set
        End Property

        <XmlElementAttribute(Order:=14)> _
        Public Property LeasedVehicleIndicator() As String
            Get
                Return Me.leasedVehicleIndicatorField
            End Get
            Set(ByVal value As String)
                Me.leasedVehicleIndicatorField = value
                Me.RaisePropertyChanged("LeasedVehicleIndicator")
            End Set
        End Property

        ''' <summary>
        ''' LienHolders uses the same wrapper pattern, with each CDISLienHolderType written as a
        ''' LienHolder child, and at Order 15 it comes last in the sequence.
        ''' </summary>
        <XmlArrayAttribute(Order:=15),  _
         XmlArrayItemAttribute("LienHolder", IsNullable:=false)> _
        Public Property LienHolders() As CDISLienHolderType()
            Get
                Return Me.lienHoldersField
            End Get
            Set(ByVal value As CDISLienHolderType())
                Me.lienHoldersField = value
                Me.RaisePropertyChanged("LienHolders")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' With no handler attached, RaiseEvent does nothing. The sender is always this instance,
        ''' and the event fires after the field is updated, so handlers read the new value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
