' Defines two data classes that XmlSerializer maps to and from XML elements: a vehicle and fee
' record, and an address item held in the record's ComparableVehicleAddresses array. Most value
' properties on the record come paired with a Boolean ...Specified property that is marked
' XmlIgnore. The serializer writes the value element only while its flag is True, and sets the
' flag when it reads that element, so callers must set both. The two registration dates have no
' flag and are written on every serialization. Every setter stores its value and then raises
' PropertyChanged with the property's name, so bound views see each edit, but no setter validates
' or cross-checks values.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' The XmlType namespace here is applied to the record's child elements. On read, child
    ''' elements in another namespace or in none are treated as unknown and skipped, which leaves
    ''' the matching fields at their defaults instead of raising an error. Serializable makes the
    ''' private fields the state that runtime serializers copy. DebuggerStepThrough makes the
    ''' debugger step over these accessors instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsDataFieldType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Value fields start at their type defaults: 0 for Decimal and Integer, False for Boolean.
        ''' Those defaults cannot be told apart from real values such as a zero deductible or an
        ''' explicit False, which is why most fields have a companion Specified flag.
        ''' </summary>
        Private deductibleField As Decimal
        
        ''' <summary>
        ''' Specified flags start False, so a freshly constructed record serializes none of the
        ''' flagged elements until a caller sets the matching flag.
        ''' </summary>
        Private deductibleFieldSpecified As Boolean
        
        Private commuteToPhoenixOrTucsonField As Boolean
        
        Private commuteToPhoenixOrTucsonFieldSpecified As Boolean
        
        ''' <summary>
        ''' Starts as Nothing. While it stays Nothing, XmlSerializer writes no
        ''' ComparableVehicleAddresses wrapper element at all.
        ''' </summary>
        Private comparableVehicleAddressesField() As VINsightsComparableVehicleAddressesComparableVehicleAddress
        
        Private comparableVehiclesFromDealerField As Boolean
        
        Private comparableVehiclesFromDealerFieldSpecified As Boolean
        
        Private comparableVehiclesNewField As Boolean
        
        Private comparableVehiclesNewFieldSpecified As Boolean
        
        Private curbWeightField As Integer
        
        Private curbWeightFieldSpecified As Boolean
        
        Private destinationChargeField As Decimal
        
        Private destinationChargeFieldSpecified As Boolean
        
        Private driverDUIField As Boolean
        
        Private driverDUIFieldSpecified As Boolean
        
        Private excludeCompanyRetainedField As Boolean
        
        Private excludeCompanyRetainedFieldSpecified As Boolean
        
        Private excludeOwnerRetainedField As Boolean
        
        Private excludeOwnerRetainedFieldSpecified As Boolean
        
        Private grossVehicleWeightField As Integer
        
        Private grossVehicleWeightFieldSpecified As Boolean
        
        Private includeReleaseofLiabilityFeeField As Boolean
        
        Private includeReleaseofLiabilityFeeFieldSpecified As Boolean
        
        Private includeSalesTaxField As Boolean
        
        Private includeSalesTaxFieldSpecified As Boolean
        
        Private includeStolenVehicleCheckFeeField As Boolean
        
        Private includeStolenVehicleCheckFeeFieldSpecified As Boolean
        
        Private includeTitleFeeField As Boolean
        
        Private includeTitleFeeFieldSpecified As Boolean
        
        Private includeTransferFeeField As Boolean
        
        Private includeTransferFeeFieldSpecified As Boolean
        
        Private includeOwnershipTransferFeeField As Boolean
        
        Private includeOwnershipTransferFeeFieldSpecified As Boolean
        
        Private isLicensedInChicagoField As Boolean
        
        Private isLicensedInChicagoFieldSpecified As Boolean
        
        Private isOREGOVehicleField As Boolean
        
        Private isOREGOVehicleFieldSpecified As Boolean
        
        Private leaseFeesField As Decimal
        
        Private leaseFeesFieldSpecified As Boolean
        
        Private leaseTaxField As Decimal
        
        Private leaseTaxFieldSpecified As Boolean
        
        Private leaseMonthlyPaymentTaxedField As Boolean
        
        Private leaseMonthlyPaymentTaxedFieldSpecified As Boolean
        
        Private leaseLengthCodeField As Integer
        
        Private leaseLengthCodeFieldSpecified As Boolean
        
        Private leaseTaxableValueField As Decimal
        
        Private leaseTaxableValueFieldSpecified As Boolean
        
        Private lienExistsField As Boolean
        
        Private lienExistsFieldSpecified As Boolean
        
        Private numberOfLienPagesField As Integer
        
        Private numberOfLienPagesFieldSpecified As Boolean
        
        Private numberOfLiensField As Integer
        
        Private numberOfLiensFieldSpecified As Boolean
        
        Private outOfStateLienField As Boolean
        
        Private outOfStateLienFieldSpecified As Boolean
        
        Private rearAxleCarryingCapacityField As Integer
        
        Private rearAxleCarryingCapacityFieldSpecified As Boolean
        
        ''' <summary>
        ''' The registration dates are the only value fields without a Specified partner. If never
        ''' assigned, each holds Date.MinValue, and that value is written as a real date on every
        ''' serialization.
        ''' </summary>
        Private registrationEndDateField As Date
        
        Private registrationStartDateField As Date
        
        Private registrationWeightField As Integer
        
        Private registrationWeightFieldSpecified As Boolean
        
        Private replacementPlatesNeededField As Boolean
        
        Private replacementPlatesNeededFieldSpecified As Boolean
        
        Private sizeOfLienPagesField As Integer
        
        Private sizeOfLienPagesFieldSpecified As Boolean
        
        Private titleTypeField As Integer
        
        Private titleTypeFieldSpecified As Boolean
        
        Private vehicleMPGField As Integer
        
        Private vehicleMPGFieldSpecified As Boolean
        
        Private vehicleOdometerMileageField As Integer
        
        Private vehicleOdometerMileageFieldSpecified As Boolean
        
        Private vehicleStolenField As Boolean
        
        Private vehicleStolenFieldSpecified As Boolean
        
        Private vehicleUsedToTowTrailerField As Boolean
        
        Private vehicleUsedToTowTrailerFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property Deductible() As Decimal
            Get
                ' Returns the stored amount whether or not DeductibleSpecified is True, so reading
                ' 0 here does not show whether the element was present in the parsed XML.
                Return Me.deductibleField
            End Get
            Set
                ' Assigning the value does not touch DeductibleSpecified. For example, setting
                ' Deductible to 500 while the flag stays False produces XML with no Deductible
                ' element, and the 500 is silently dropped.
                Me.deductibleField = value
                ' Fires on every assignment, even when the new value equals the old one. The
                ' string must match the property name exactly, or bound views listening for
                ' "Deductible" will not refresh.
                Me.RaisePropertyChanged("Deductible")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DeductibleSpecified() As Boolean
            Get
                ' XmlSerializer reads this flag before writing Deductible. XmlIgnore keeps the
                ' flag itself out of the XML, so it exists only in memory.
                Return Me.deductibleFieldSpecified
            End Get
            Set
                ' When deserializing, the serializer sets this to True for each Deductible element
                ' it reads. If the element is absent, the flag stays False and Deductible stays 0,
                ' which is how an absent element is told apart from an explicit 0.
                Me.deductibleFieldSpecified = value
                ' Raises a separate notification for the flag, so a view bound to both properties
                ' gets two events when a caller sets the value and then the flag.
                Me.RaisePropertyChanged("DeductibleSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CommuteToPhoenixOrTucson() As Boolean
            Get
                ' Returns False both for an explicit false and for a never-set value. Check
                ' CommuteToPhoenixOrTucsonSpecified to tell them apart.
                Return Me.commuteToPhoenixOrTucsonField
            End Get
            Set
                ' With the flag True, a False value is written as a false element, not omitted.
                ' Only the flag, never the value, decides whether the element appears.
                Me.commuteToPhoenixOrTucsonField = value
                Me.RaisePropertyChanged("CommuteToPhoenixOrTucson")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CommuteToPhoenixOrTucsonSpecified() As Boolean
            Get
                Return Me.commuteToPhoenixOrTucsonFieldSpecified
            End Get
            Set
                ' Setting this to False after parsing suppresses the element on the next write
                ' while the stored Boolean is kept.
                Me.commuteToPhoenixOrTucsonFieldSpecified = value
                Me.RaisePropertyChanged("CommuteToPhoenixOrTucsonSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("ComparableVehicleAddress", IsNullable:=false)>  _
        Public Property ComparableVehicleAddresses() As VINsightsComparableVehicleAddressesComparableVehicleAddress()
            Get
                ' Returns the stored array reference itself. Edits to its items or slots change
                ' this record's state without raising any PropertyChanged event.
                Return Me.comparableVehicleAddressesField
            End Get
            Set
                ' Replacing the array is the only change this class reports. An empty array is
                ' written as an empty wrapper element, whereas Nothing writes no wrapper at all.
                ' Each item is written as a ComparableVehicleAddress element, and IsNullable false
                ' means null items are not written as nil elements.
                Me.comparableVehicleAddressesField = value
                ' Raised once per array replacement, not once per item.
                Me.RaisePropertyChanged("ComparableVehicleAddresses")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ComparableVehiclesFromDealer() As Boolean
            Get
                ' Like the other flags here, this is independent of ComparableVehiclesNew. The
                ' class allows any combination of the two, including both True.
                Return Me.comparableVehiclesFromDealerField
            End Get
            Set
                Me.comparableVehiclesFromDealerField = value
                Me.RaisePropertyChanged("ComparableVehiclesFromDealer")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ComparableVehiclesFromDealerSpecified() As Boolean
            Get
                Return Me.comparableVehiclesFromDealerFieldSpecified
            End Get
            Set
                Me.comparableVehiclesFromDealerFieldSpecified = value
                Me.RaisePropertyChanged("ComparableVehiclesFromDealerSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ComparableVehiclesNew() As Boolean
            Get
                Return Me.comparableVehiclesNewField
            End Get
            Set
                ' The value is stored as given, and serialization depends only on
                ' ComparableVehiclesNewSpecified below.
                Me.comparableVehiclesNewField = value
                Me.RaisePropertyChanged("ComparableVehiclesNew")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ComparableVehiclesNewSpecified() As Boolean
            Get
                Return Me.comparableVehiclesNewFieldSpecified
            End Get
            Set
                Me.comparableVehiclesNewFieldSpecified = value
                Me.RaisePropertyChanged("ComparableVehiclesNewSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CurbWeight() As Integer
            Get
                ' An incoming CurbWeight element whose text is not a valid Int32, such as a
                ' decimal or a number above 2,147,483,647, makes deserialization of the whole
                ' document fail rather than only this field.
                Return Me.curbWeightField
            End Get
            Set
                Me.curbWeightField = value
                Me.RaisePropertyChanged("CurbWeight")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CurbWeightSpecified() As Boolean
            Get
                Return Me.curbWeightFieldSpecified
            End Get
            Set
                ' Must be set True alongside CurbWeight for the weight to leave the process in
                ' XML.
                Me.curbWeightFieldSpecified = value
                Me.RaisePropertyChanged("CurbWeightSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DestinationCharge() As Decimal
            Get
                ' Decimal values are written in culture-independent form with a dot separator, so
                ' the thread's regional settings do not change the XML text.
                Return Me.destinationChargeField
            End Get
            Set
                ' No sign or range check is applied, so a negative charge is stored and serialized
                ' as given.
                Me.destinationChargeField = value
                Me.RaisePropertyChanged("DestinationCharge")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DestinationChargeSpecified() As Boolean
            Get
                Return Me.destinationChargeFieldSpecified
            End Get
            Set
                Me.destinationChargeFieldSpecified = value
                Me.RaisePropertyChanged("DestinationChargeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DriverDUI() As Boolean
            Get
                Return Me.driverDUIField
            End Get
            Set
                ' The Boolean is stored as given. Its pairing flag below decides whether an
                ' explicit false reaches the XML.
                Me.driverDUIField = value
                Me.RaisePropertyChanged("DriverDUI")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DriverDUISpecified() As Boolean
            Get
                Return Me.driverDUIFieldSpecified
            End Get
            Set
                Me.driverDUIFieldSpecified = value
                Me.RaisePropertyChanged("DriverDUISpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExcludeCompanyRetained() As Boolean
            Get
                Return Me.excludeCompanyRetainedField
            End Get
            Set
                ' ExcludeCompanyRetained and ExcludeOwnerRetained are separate fields with
                ' separate flags. Nothing here stops both from being True at once.
                Me.excludeCompanyRetainedField = value
                Me.RaisePropertyChanged("ExcludeCompanyRetained")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ExcludeCompanyRetainedSpecified() As Boolean
            Get
                Return Me.excludeCompanyRetainedFieldSpecified
            End Get
            Set
                Me.excludeCompanyRetainedFieldSpecified = value
                Me.RaisePropertyChanged("ExcludeCompanyRetainedSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExcludeOwnerRetained() As Boolean
            Get
                Return Me.excludeOwnerRetainedField
            End Get
            Set
                ' Setting this does not clear or adjust ExcludeCompanyRetained.
                Me.excludeOwnerRetainedField = value
                Me.RaisePropertyChanged("ExcludeOwnerRetained")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ExcludeOwnerRetainedSpecified() As Boolean
            Get
                Return Me.excludeOwnerRetainedFieldSpecified
            End Get
            Set
                Me.excludeOwnerRetainedFieldSpecified = value
                Me.RaisePropertyChanged("ExcludeOwnerRetainedSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property GrossVehicleWeight() As Integer
            Get
                Return Me.grossVehicleWeightField
            End Get
            Set
                ' GrossVehicleWeight, CurbWeight, RegistrationWeight and RearAxleCarryingCapacity
                ' are stored independently. No ordering between them, such as gross weight being
                ' at least curb weight, is checked.
                Me.grossVehicleWeightField = value
                Me.RaisePropertyChanged("GrossVehicleWeight")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property GrossVehicleWeightSpecified() As Boolean
            Get
                Return Me.grossVehicleWeightFieldSpecified
            End Get
            Set
                Me.grossVehicleWeightFieldSpecified = value
                Me.RaisePropertyChanged("GrossVehicleWeightSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property IncludeReleaseofLiabilityFee() As Boolean
            Get
                Return Me.includeReleaseofLiabilityFeeField
            End Get
            Set
                ' This is one of several Include...Fee flags. Each is stored and serialized on its
                ' own, so a caller wanting several fees included must set each value and each
                ' matching Specified flag.
                Me.includeReleaseofLiabilityFeeField = value
                Me.RaisePropertyChanged("IncludeReleaseofLiabilityFee")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IncludeReleaseofLiabilityFeeSpecified() As Boolean
            Get
                Return Me.includeReleaseofLiabilityFeeFieldSpecified
            End Get
            Set
                Me.includeReleaseofLiabilityFeeFieldSpecified = value
                Me.RaisePropertyChanged("IncludeReleaseofLiabilityFeeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property IncludeSalesTax() As Boolean
            Get
                Return Me.includeSalesTaxField
            End Get
            Set
                ' Stores only the choice to include sales tax. The record holds no tax amount for
                ' the sale itself; the lease tax amounts are separate fields below.
                Me.includeSalesTaxField = value
                Me.RaisePropertyChanged("IncludeSalesTax")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IncludeSalesTaxSpecified() As Boolean
            Get
                Return Me.includeSalesTaxFieldSpecified
            End Get
            Set
                Me.includeSalesTaxFieldSpecified = value
                Me.RaisePropertyChanged("IncludeSalesTaxSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property IncludeStolenVehicleCheckFee() As Boolean
            Get
                Return Me.includeStolenVehicleCheckFeeField
            End Get
            Set
                ' This fee flag and VehicleStolen further down are unrelated fields, and changing
                ' one does not affect the other.
                Me.includeStolenVehicleCheckFeeField = value
                Me.RaisePropertyChanged("IncludeStolenVehicleCheckFee")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IncludeStolenVehicleCheckFeeSpecified() As Boolean
            Get
                Return Me.includeStolenVehicleCheckFeeFieldSpecified
            End Get
            Set
                Me.includeStolenVehicleCheckFeeFieldSpecified = value
                Me.RaisePropertyChanged("IncludeStolenVehicleCheckFeeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property IncludeTitleFee() As Boolean
            Get
                Return Me.includeTitleFeeField
            End Get
            Set
                ' With IncludeTitleFeeSpecified False this setting is not sent, whatever its
                ' value.
                Me.includeTitleFeeField = value
                Me.RaisePropertyChanged("IncludeTitleFee")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IncludeTitleFeeSpecified() As Boolean
            Get
                Return Me.includeTitleFeeFieldSpecified
            End Get
            Set
                Me.includeTitleFeeFieldSpecified = value
                Me.RaisePropertyChanged("IncludeTitleFeeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property IncludeTransferFee() As Boolean
            Get
                Return Me.includeTransferFeeField
            End Get
            Set
                ' IncludeTransferFee and IncludeOwnershipTransferFee are distinct fields and
                ' elements. Setting one does not set the other.
                Me.includeTransferFeeField = value
                Me.RaisePropertyChanged("IncludeTransferFee")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IncludeTransferFeeSpecified() As Boolean
            Get
                Return Me.includeTransferFeeFieldSpecified
            End Get
            Set
                Me.includeTransferFeeFieldSpecified = value
                Me.RaisePropertyChanged("IncludeTransferFeeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property IncludeOwnershipTransferFee() As Boolean
            Get
                Return Me.includeOwnershipTransferFeeField
            End Get
            Set
                ' Serialized only while IncludeOwnershipTransferFeeSpecified is True.
                Me.includeOwnershipTransferFeeField = value
                Me.RaisePropertyChanged("IncludeOwnershipTransferFee")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IncludeOwnershipTransferFeeSpecified() As Boolean
            Get
                Return Me.includeOwnershipTransferFeeFieldSpecified
            End Get
            Set
                Me.includeOwnershipTransferFeeFieldSpecified = value
                Me.RaisePropertyChanged("IncludeOwnershipTransferFeeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsLicensedInChicago() As Boolean
            Get
                Return Me.isLicensedInChicagoField
            End Get
            Set
                ' The value is stored without any check against the address data in
                ' ComparableVehicleAddresses.
                Me.isLicensedInChicagoField = value
                Me.RaisePropertyChanged("IsLicensedInChicago")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IsLicensedInChicagoSpecified() As Boolean
            Get
                Return Me.isLicensedInChicagoFieldSpecified
            End Get
            Set
                Me.isLicensedInChicagoFieldSpecified = value
                Me.RaisePropertyChanged("IsLicensedInChicagoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsOREGOVehicle() As Boolean
            Get
                Return Me.isOREGOVehicleField
            End Get
            Set
                ' The name is used exactly as declared. The value is serialized only while
                ' IsOREGOVehicleSpecified is True.
                Me.isOREGOVehicleField = value
                Me.RaisePropertyChanged("IsOREGOVehicle")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IsOREGOVehicleSpecified() As Boolean
            Get
                Return Me.isOREGOVehicleFieldSpecified
            End Get
            Set
                Me.isOREGOVehicleFieldSpecified = value
                Me.RaisePropertyChanged("IsOREGOVehicleSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LeaseFees() As Decimal
            Get
                Return Me.leaseFeesField
            End Get
            Set
                ' LeaseFees, LeaseTax and LeaseTaxableValue are unrelated in this class. None of
                ' them is computed from another, so each must be filled in by the caller.
                Me.leaseFeesField = value
                Me.RaisePropertyChanged("LeaseFees")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LeaseFeesSpecified() As Boolean
            Get
                Return Me.leaseFeesFieldSpecified
            End Get
            Set
                Me.leaseFeesFieldSpecified = value
                Me.RaisePropertyChanged("LeaseFeesSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LeaseTax() As Decimal
            Get
                Return Me.leaseTaxField
            End Get
            Set
                ' Stored as given; no rounding is applied, so the decimal scale the caller uses is
                ' the scale written out.
                Me.leaseTaxField = value
                Me.RaisePropertyChanged("LeaseTax")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LeaseTaxSpecified() As Boolean
            Get
                Return Me.leaseTaxFieldSpecified
            End Get
            Set
                Me.leaseTaxFieldSpecified = value
                Me.RaisePropertyChanged("LeaseTaxSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LeaseMonthlyPaymentTaxed() As Boolean
            Get
                Return Me.leaseMonthlyPaymentTaxedField
            End Get
            Set
                ' Together with LeaseTax and LeaseTaxableValue, this is only transported. No lease
                ' logic in this class reads it.
                Me.leaseMonthlyPaymentTaxedField = value
                Me.RaisePropertyChanged("LeaseMonthlyPaymentTaxed")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LeaseMonthlyPaymentTaxedSpecified() As Boolean
            Get
                Return Me.leaseMonthlyPaymentTaxedFieldSpecified
            End Get
            Set
                Me.leaseMonthlyPaymentTaxedFieldSpecified = value
                Me.RaisePropertyChanged("LeaseMonthlyPaymentTaxedSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LeaseLengthCode() As Integer
            Get
                Return Me.leaseLengthCodeField
            End Get
            Set
                ' An Integer code taken as given. No allowed set of codes is enforced here, so any
                ' Int32, including 0 or negatives, is stored and sent.
                Me.leaseLengthCodeField = value
                Me.RaisePropertyChanged("LeaseLengthCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LeaseLengthCodeSpecified() As Boolean
            Get
                Return Me.leaseLengthCodeFieldSpecified
            End Get
            Set
                Me.leaseLengthCodeFieldSpecified = value
                Me.RaisePropertyChanged("LeaseLengthCodeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LeaseTaxableValue() As Decimal
            Get
                Return Me.leaseTaxableValueField
            End Get
            Set
                ' Needs LeaseTaxableValueSpecified set True to be serialized, like the other
                ' flagged amounts.
                Me.leaseTaxableValueField = value
                Me.RaisePropertyChanged("LeaseTaxableValue")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LeaseTaxableValueSpecified() As Boolean
            Get
                Return Me.leaseTaxableValueFieldSpecified
            End Get
            Set
                Me.leaseTaxableValueFieldSpecified = value
                Me.RaisePropertyChanged("LeaseTaxableValueSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LienExists() As Boolean
            Get
                Return Me.lienExistsField
            End Get
            Set
                ' The lien fields are not kept consistent with one another. For example,
                ' LienExists False with NumberOfLiens 2 serializes both values exactly as given.
                Me.lienExistsField = value
                Me.RaisePropertyChanged("LienExists")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LienExistsSpecified() As Boolean
            Get
                Return Me.lienExistsFieldSpecified
            End Get
            Set
                Me.lienExistsFieldSpecified = value
                Me.RaisePropertyChanged("LienExistsSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumberOfLienPages() As Integer
            Get
                Return Me.numberOfLienPagesField
            End Get
            Set
                ' Page count and SizeOfLienPages are plain Integers. No relationship to
                ' NumberOfLiens is computed or checked.
                Me.numberOfLienPagesField = value
                Me.RaisePropertyChanged("NumberOfLienPages")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property NumberOfLienPagesSpecified() As Boolean
            Get
                Return Me.numberOfLienPagesFieldSpecified
            End Get
            Set
                Me.numberOfLienPagesFieldSpecified = value
                Me.RaisePropertyChanged("NumberOfLienPagesSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumberOfLiens() As Integer
            Get
                Return Me.numberOfLiensField
            End Get
            Set
                ' Serialized only while NumberOfLiensSpecified is True. A parsed document without
                ' this element leaves the count at 0 with the flag False.
                Me.numberOfLiensField = value
                Me.RaisePropertyChanged("NumberOfLiens")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property NumberOfLiensSpecified() As Boolean
            Get
                Return Me.numberOfLiensFieldSpecified
            End Get
            Set
                Me.numberOfLiensFieldSpecified = value
                Me.RaisePropertyChanged("NumberOfLiensSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OutOfStateLien() As Boolean
            Get
                Return Me.outOfStateLienField
            End Get
            Set
                ' Stored independently of LienExists, so an out-of-state lien can be flagged while
                ' LienExists is False.
                Me.outOfStateLienField = value
                Me.RaisePropertyChanged("OutOfStateLien")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OutOfStateLienSpecified() As Boolean
            Get
                Return Me.outOfStateLienFieldSpecified
            End Get
            Set
                Me.outOfStateLienFieldSpecified = value
                Me.RaisePropertyChanged("OutOfStateLienSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property RearAxleCarryingCapacity() As Integer
            Get
                Return Me.rearAxleCarryingCapacityField
            End Get
            Set
                ' No unit conversion or range check is applied; the Integer is passed through as
                ' given.
                Me.rearAxleCarryingCapacityField = value
                Me.RaisePropertyChanged("RearAxleCarryingCapacity")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RearAxleCarryingCapacitySpecified() As Boolean
            Get
                Return Me.rearAxleCarryingCapacityFieldSpecified
            End Get
            Set
                Me.rearAxleCarryingCapacityFieldSpecified = value
                Me.RaisePropertyChanged("RearAxleCarryingCapacitySpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property RegistrationEndDate() As Date
            Get
                ' Returns Date.MinValue when neither a caller nor parsed XML supplied a value. An
                ' absent element on read is therefore indistinguishable from that minimum date.
                Return Me.registrationEndDateField
            End Get
            Set
                ' There is no check that the end date falls after RegistrationStartDate. An end
                ' earlier than the start is stored and serialized unchanged.
                Me.registrationEndDateField = value
                Me.RaisePropertyChanged("RegistrationEndDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property RegistrationStartDate() As Date
            Get
                Return Me.registrationStartDateField
            End Get
            Set
                ' As with the end date, there is no Specified flag, so this value is always
                ' written, even when left at its default.
                Me.registrationStartDateField = value
                Me.RaisePropertyChanged("RegistrationStartDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property RegistrationWeight() As Integer
            Get
                Return Me.registrationWeightField
            End Get
            Set
                ' Setting the weight alone is not enough. RegistrationWeightSpecified must also be
                ' True for the weight to appear in the XML.
                Me.registrationWeightField = value
                Me.RaisePropertyChanged("RegistrationWeight")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RegistrationWeightSpecified() As Boolean
            Get
                Return Me.registrationWeightFieldSpecified
            End Get
            Set
                Me.registrationWeightFieldSpecified = value
                Me.RaisePropertyChanged("RegistrationWeightSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReplacementPlatesNeeded() As Boolean
            Get
                Return Me.replacementPlatesNeededField
            End Get
            Set
                ' The value is stored and serialized under the same flag rule as the other
                ' Booleans.
                Me.replacementPlatesNeededField = value
                Me.RaisePropertyChanged("ReplacementPlatesNeeded")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ReplacementPlatesNeededSpecified() As Boolean
            Get
                Return Me.replacementPlatesNeededFieldSpecified
            End Get
            Set
                Me.replacementPlatesNeededFieldSpecified = value
                Me.RaisePropertyChanged("ReplacementPlatesNeededSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property SizeOfLienPages() As Integer
            Get
                Return Me.sizeOfLienPagesField
            End Get
            Set
                ' Interpreted nowhere in this class; the Integer is carried through as given.
                Me.sizeOfLienPagesField = value
                Me.RaisePropertyChanged("SizeOfLienPages")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SizeOfLienPagesSpecified() As Boolean
            Get
                Return Me.sizeOfLienPagesFieldSpecified
            End Get
            Set
                Me.sizeOfLienPagesFieldSpecified = value
                Me.RaisePropertyChanged("SizeOfLienPagesSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property TitleType() As Integer
            Get
                Return Me.titleTypeField
            End Get
            Set
                ' An Integer code with no enumerated range enforced here. Values outside whatever
                ' range the receiving side expects are not rejected by this setter.
                Me.titleTypeField = value
                Me.RaisePropertyChanged("TitleType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TitleTypeSpecified() As Boolean
            Get
                Return Me.titleTypeFieldSpecified
            End Get
            Set
                Me.titleTypeFieldSpecified = value
                Me.RaisePropertyChanged("TitleTypeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property VehicleMPG() As Integer
            Get
                Return Me.vehicleMPGField
            End Get
            Set
                ' Whole numbers only. A fractional value in incoming XML fails integer parsing and
                ' aborts deserialization.
                Me.vehicleMPGField = value
                Me.RaisePropertyChanged("VehicleMPG")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property VehicleMPGSpecified() As Boolean
            Get
                Return Me.vehicleMPGFieldSpecified
            End Get
            Set
                Me.vehicleMPGFieldSpecified = value
                Me.RaisePropertyChanged("VehicleMPGSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property VehicleOdometerMileage() As Integer
            Get
                Return Me.vehicleOdometerMileageField
            End Get
            Set
                ' Accepts any Int32, so negative or implausible mileage readings are stored as
                ' given, up to 2,147,483,647.
                Me.vehicleOdometerMileageField = value
                Me.RaisePropertyChanged("VehicleOdometerMileage")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property VehicleOdometerMileageSpecified() As Boolean
            Get
                Return Me.vehicleOdometerMileageFieldSpecified
            End Get
            Set
                Me.vehicleOdometerMileageFieldSpecified = value
                Me.RaisePropertyChanged("VehicleOdometerMileageSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property VehicleStolen() As Boolean
            Get
                Return Me.vehicleStolenField
            End Get
            Set
                ' This flag and IncludeStolenVehicleCheckFee are set separately. A stolen vehicle
                ' does not automatically turn on the check fee.
                Me.vehicleStolenField = value
                Me.RaisePropertyChanged("VehicleStolen")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property VehicleStolenSpecified() As Boolean
            Get
                Return Me.vehicleStolenFieldSpecified
            End Get
            Set
                Me.vehicleStolenFieldSpecified = value
                Me.RaisePropertyChanged("VehicleStolenSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property VehicleUsedToTowTrailer() As Boolean
            Get
                Return Me.vehicleUsedToTowTrailerField
            End Get
            Set
                ' This is the last flagged Boolean in the record. It follows the same pattern: the
                ' value is written only while VehicleUsedToTowTrailerSpecified is True.
                Me.vehicleUsedToTowTrailerField = value
                Me.RaisePropertyChanged("VehicleUsedToTowTrailer")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property VehicleUsedToTowTrailerSpecified() As Boolean
            Get
                Return Me.vehicleUsedToTowTrailerFieldSpecified
            End Get
            Set
                Me.vehicleUsedToTowTrailerFieldSpecified = value
                Me.RaisePropertyChanged("VehicleUsedToTowTrailerSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This is the single notification path shared by all setters above. It is Protected so a
        ''' derived class can raise the same event. In Visual Basic, RaiseEvent does nothing when no
        ''' handler is attached, so no null check is needed. Handlers run synchronously inside the
        ''' setter after the field has already changed, so an exception thrown by a handler escapes
        ''' from the property assignment while the new value stays stored.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new event-args object is built for every change and carries the name passed in by
            ' the setter.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsComparableVehicleAddressesComparableVehicleAddress
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each address part is a String that starts as Nothing. XmlSerializer writes no element
        ''' for a Nothing string and an empty element for an empty string, so the two cases produce
        ''' different XML.
        ''' </summary>
        Private streetField As String
        
        Private cityField As String
        
        Private stateField As String
        
        Private zipField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Street() As String
            Get
                ' The Order values 0 to 3 fix the element sequence as Street, City, State, Zip.
                ' Once one member uses Order, XmlSerializer requires Order on every element member
                ' of the type, so a new field here needs an Order too.
                Return Me.streetField
            End Get
            Set
                ' The string is stored untrimmed and unvalidated, so whitespace and any length
                ' pass straight into the XML.
                Me.streetField = value
                Me.RaisePropertyChanged("Street")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                ' No check ties the city to the state or the zip.
                Me.cityField = value
                Me.RaisePropertyChanged("City")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                ' No format is enforced. A two-letter code and a full name are stored alike.
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Zip() As String
            Get
                Return Me.zipField
            End Get
            Set
                ' Kept as a String, so leading zeros survive. For example, "02134" is written back
                ' as "02134", whereas an Integer field would turn it into 2134.
                Me.zipField = value
                Me.RaisePropertyChanged("Zip")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This class has its own event and notification helper, separate from the record's. A
        ''' listener on the record does not hear changes made to individual address items.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Fires synchronously on the thread that set the property, after the field has already
            ' been updated.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
