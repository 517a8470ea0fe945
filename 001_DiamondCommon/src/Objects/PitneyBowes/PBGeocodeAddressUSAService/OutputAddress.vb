' Holds one address result from the GeocodeAddressUSA web service as a plain data class that
' XmlSerializer fills from, or writes to, the service's SOAP XML. Each value sits in a private
' field behind a public property whose getter returns it and whose setter stores it with no check,
' conversion or side effect, so no member depends on another or on the order of calls. Every
' scalar result is a String, and two array properties carry nested street-segment and user-field
' records. Option Strict Off lets callers convert these strings implicitly, so bad text fails at
' run time with InvalidCastException instead of at compile time.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Objects.PitneyBowes.PBGeocodeAddressUSAService
    
    ''' <summary>
    ''' XmlType maps this class to the schema type "Output.Address", which is not a legal VB
    ''' identifier, and puts it in the service's XML namespace. No property names its own namespace,
    ''' so each child element is read and written in that same namespace. Serializable permits
    ''' runtime serialization of the private fields. DebuggerStepThrough makes the debugger step
    ''' over these one-line accessors. DesignerCategory("code") makes Visual Studio open the file in
    ''' code view instead of a designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="Output.Address", [Namespace]:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Class OutputAddress
        
        ''' <summary>
        ''' Backing store for Confidence. It starts as Nothing, and XmlSerializer leaves it Nothing
        ''' when the element is absent. An empty element such as &lt;Confidence/&gt; yields an empty
        ''' string instead, so callers that must tell "not returned" from "returned blank" should
        ''' test for Nothing and for "" separately. Runtime serialization through the Serializable
        ''' attribute writes these private fields by name, so renaming a field breaks any data
        ''' already stored that way. The XML mapping depends only on the public property names.
        ''' </summary>
        Private confidenceField As String
        
        ''' <summary>
        ''' Backing store for ProcessedBy. Like every scalar field here, it is only set through its
        ''' property or by XmlSerializer during deserialization.
        ''' </summary>
        Private processedByField As String
        
        Private streetDataTypeField As String
        
        Private locationCodeField As String
        
        Private matchCodeField As String
        
        Private additionalInputDataField As String
        
        ''' <summary>
        ''' Backing stores for AddressLine1 and AddressLine2. AddressLine3 through AddressLine6 are
        ''' declared much further down, so the six lines are not contiguous. When XmlSerializer
        ''' writes this class, it emits elements in property declaration order, and that order
        ''' should match what the service expects.
        ''' </summary>
        Private addressLine1Field As String
        
        Private addressLine2Field As String
        
        Private cityField As String
        
        Private countryField As String
        
        Private firmNameField As String
        
        Private lastLineField As String
        
        ''' <summary>
        ''' Backing stores for PostalCode and its Base and AddOn parts. They are three separate
        ''' values, and no code keeps them consistent. Setting PostalCode does not update
        ''' postalCodeBaseField or postalCodeAddOnField, and setting either part does not update
        ''' PostalCode.
        ''' </summary>
        Private postalCodeField As String
        
        Private postalCodeBaseField As String
        
        Private postalCodeAddOnField As String
        
        Private rRHCField As String
        
        Private stateProvinceField As String
        
        Private uSUrbanNameField As String
        
        Private pBKeyField As String
        
        ''' <summary>
        ''' Backing stores for Latitude and Longitude. They are kept as text exactly as
        ''' deserialized, and nothing in this class parses them. XML numbers use "." as the decimal
        ''' separator, so parse them with CultureInfo.InvariantCulture. Double.Parse("40.7128")
        ''' under a culture whose decimal separator is "," treats the dot as a group separator and
        ''' returns 407128.
        ''' </summary>
        Private latitudeField As String
        
        Private longitudeField As String
        
        Private streetSideField As String
        
        ''' <summary>
        ''' Backing stores for BlockLine1 through BlockLine6. They are six independent strings with
        ''' no array or indexer over them, so code that reads them all must name each property.
        ''' </summary>
        Private blockLine1Field As String
        
        Private blockLine2Field As String
        
        Private blockLine3Field As String
        
        Private blockLine4Field As String
        
        Private blockLine5Field As String
        
        Private blockLine6Field As String
        
        Private blockSuffixField As String
        
        ''' <summary>
        ''' Backing stores for the CBSA, CSA, census and US FIPS values that follow. Stored as
        ''' strings, they keep any leading zeros. For example, a code such as "06" converted to
        ''' Integer becomes 6, and rebuilding a combined code from the number would then drop a
        ''' digit.
        ''' </summary>
        Private cBSACodeField As String
        
        Private cBSANameField As String
        
        Private cBSADivisionCodeField As String
        
        Private cBSADivisionNameField As String
        
        Private cBSAMetroField As String
        
        Private censusBlockIDField As String
        
        Private censusTractField As String
        
        Private cSACodeField As String
        
        Private cSANameField As String
        
        Private uSCountyNameField As String
        
        Private uSFIPSCountyNumberField As String
        
        Private uSFIPSStateCodeField As String
        
        Private uSFIPSStateCountyCodeField As String
        
        ''' <summary>
        ''' Backing stores for the Centerline* group. They parallel the plain LocationCode, Block*,
        ''' RoadClass, Segment* and HouseNumber* fields but are separate elements. Nothing copies
        ''' values between the two groups, so one group may be filled while the other is Nothing.
        ''' </summary>
        Private centerlineLatitudeField As String
        
        Private centerlineLongitudeField As String
        
        Private centerlineDistanceField As String
        
        Private centerlineBearingField As String
        
        Private centerlineSegmentCodeField As String
        
        Private centerlineLeadingDirectionalField As String
        
        Private centerlineStreetNameField As String
        
        Private centerlineStreetSuffixField As String
        
        Private centerlineTrailingDirectionalField As String
        
        Private centerlineDataCodeField As String
        
        Private centerlineDirectionField As String
        
        Private centerlineParityField As String
        
        Private centerlineIsAliasField As String
        
        Private centerlineHouseNumberHighField As String
        
        Private centerlineHouseNumberLowField As String
        
        Private centerlineRoadClassField As String
        
        Private centerlineBlockLeftField As String
        
        Private centerlineBlockRightField As String
        
        Private centerlineBlockSuffixLeftField As String
        
        Private centerlineBlockSuffixRightField As String
        
        ''' <summary>
        ''' Backing stores for DPV, DPVFootnote and CMRA. They are opaque codes held as text. The
        ''' class neither interprets nor checks them.
        ''' </summary>
        Private dPVField As String
        
        Private dPVFootnoteField As String
        
        Private cMRAField As String
        
        ''' <summary>
        ''' Backing stores for the GeoConfidence* values. The centroid latitude and longitude need
        ''' the same invariant-culture parsing as Latitude and Longitude.
        ''' </summary>
        Private geoConfidenceCentroidLatitudeField As String
        
        Private geoConfidenceCentroidLongitudeField As String
        
        Private geoConfidenceCodeField As String
        
        ''' <summary>
        ''' Holds the nested street-segment records as an array reference. It stays Nothing when the
        ''' StreetSegmentPoints element is absent, so check for Nothing before reading Length or
        ''' looping over it.
        ''' </summary>
        Private streetSegmentPointsField As OutputAddressStreetSegmentPointsStreetSegments()
        
        ''' <summary>
        ''' Backing stores for the apartment, cross-street, house-number, directional,
        ''' private-mailbox and street-name parts of the parsed address. Each is an independent
        ''' string, and none is derived from the address lines above.
        ''' </summary>
        Private apartmentLabelField As String
        
        Private apartmentLabel2Field As String
        
        Private apartmentNumberField As String
        
        Private apartmentNumber2Field As String
        
        Private crossStreetLeadingDirectionalField As String
        
        Private crossStreetNameField As String
        
        Private crossStreetSuffixField As String
        
        Private crossStreetTrailingDirectionalField As String
        
        Private houseNumberField As String
        
        Private leadingDirectionalField As String
        
        Private privateMailboxField As String
        
        Private privateMailboxDesignatorField As String
        
        Private streetNameField As String
        
        Private streetSuffixField As String
        
        Private trailingDirectionalField As String
        
        ''' <summary>
        ''' Backing stores for the city name variants and the postal delivery values that follow.
        ''' Each arrives as its own element and is stored without cross-checking against City or
        ''' PostalCode.
        ''' </summary>
        Private cityPreferredNameField As String
        
        Private cityStateRecordNameField As String
        
        Private cityShortNameField As String
        
        Private deliveryPointCodeField As String
        
        Private governmentBuildingField As String
        
        Private postalBarCodeField As String
        
        Private postalCodeClassField As String
        
        Private postalCodeUniqueField As String
        
        Private postalFacilityField As String
        
        Private uSBCCheckDigitField As String
        
        Private uSCarrierRouteCodeField As String
        
        Private uSCarrierRouteSortField As String
        
        Private uSCityDeliveryField As String
        
        Private uSLOTCodeField As String
        
        Private uSLACSField As String
        
        Private uSLACSReturnCodeField As String
        
        ''' <summary>
        ''' Backing stores for match and record metadata. Several of these share a base name with a
        ''' dotted element, such as MatchCode and MatchCode.Description, yet they are still separate
        ''' values.
        ''' </summary>
        Private addressLineResolvedField As String
        
        Private countryLevelField As String
        
        Private eWSMatchField As String
        
        Private geoStanMatchScoreField As String
        
        Private geocoderMatchCodeField As String
        
        Private intersectionField As String
        
        Private isAliasField As String
        
        Private isCloseMatchField As String
        
        Private lACSAddressField As String
        
        Private locationCodeDescriptionField As String
        
        Private matchCodeDescriptionField As String
        
        Private recordTypeField As String
        
        Private recordTypeDefaultField As String
        
        Private databaseVersionField As String
        
        Private expirationDateField As String
        
        Private streetDataCodeField As String
        
        Private alternateField As String
        
        ''' <summary>
        ''' Backing stores for the Low/High range pairs. Because they are strings, ordinal
        ''' comparison misorders numbers. "99" sorts after "100" since '9' is greater than '1', so
        ''' convert both ends to a number before testing whether a value falls inside a range.
        ''' </summary>
        Private houseNumberHighField As String
        
        Private houseNumberLowField As String
        
        Private houseNumberParityField As String
        
        Private postalCodeExtensionHighField As String
        
        Private postalCodeExtensionLowField As String
        
        Private unitNumberHighField As String
        
        Private unitNumberLowField As String
        
        Private unitNumberParityField As String
        
        Private blockLeftField As String
        
        Private blockRightField As String
        
        Private blockSuffixLeftField As String
        
        Private blockSuffixRightField As String
        
        Private roadClassField As String
        
        Private segmentCodeField As String
        
        Private segmentDirectionField As String
        
        Private segmentHouseNumberHighField As String
        
        Private segmentHouseNumberLowField As String
        
        Private segmentLengthField As String
        
        Private segmentParityField As String
        
        Private pointCodeField As String
        
        Private streetSideNAVTEQField As String
        
        ''' <summary>
        ''' Backing stores for InputKeyValue, the extra AddressLine3 to AddressLine6, and the three
        ''' Status values. Status, Status.Code and Status.Description map to three distinct
        ''' elements, and nothing links them.
        ''' </summary>
        Private inputKeyValueField As String
        
        Private addressLine3Field As String
        
        Private addressLine4Field As String
        
        Private addressLine5Field As String
        
        Private addressLine6Field As String
        
        Private statusField As String
        
        Private statusCodeField As String
        
        Private statusDescriptionField As String
        
        ''' <summary>
        ''' Backing stores for the Alias* group. It mirrors the street, unit, postal and route
        ''' fields above for the alias record, but it is filled only from the Alias* elements. An
        ''' empty alias group does not fall back to the main fields.
        ''' </summary>
        Private aliasHouseNumberLowField As String
        
        Private aliasHouseNumberHighField As String
        
        Private aliasLeadingDirectionalField As String
        
        Private aliasStreetNameField As String
        
        Private aliasStreetSuffixField As String
        
        Private aliasTrailingDirectionalField As String
        
        Private aliasApartmentLabelField As String
        
        Private aliasUnitNumberLowField As String
        
        Private aliasUnitNumberHighField As String
        
        Private aliasPostalCodeField As String
        
        Private aliasPostalCodeExtensionLowField As String
        
        Private aliasPostalCodeExtensionHighField As String
        
        Private aliasUSCarrierRouteCodeField As String
        
        Private aliasAlternateField As String
        
        Private aliasRecordTypeField As String
        
        ''' <summary>
        ''' Backing stores for auxiliary, MCD, elevation, lot size, TIGER, urban area, MEC and
        ''' identifier values. Numeric-looking ones such as ElevationMeters, LotSize and
        ''' UrbanAreaPop are still text. With Option Strict Off, an implicit conversion of an empty
        ''' or Nothing string to Integer throws InvalidCastException instead of giving 0.
        ''' </summary>
        Private auxiliaryDataField As String
        
        Private mCDNameField As String
        
        Private mCDCodeField As String
        
        Private elevationMetersField As String
        
        Private residentialBusinessField As String
        
        Private addressTypeField As String
        
        Private lotSizeField As String
        
        Private lotSizeMetersField As String
        
        Private tigerFaceIDField As String
        
        Private urbanicityField As String
        
        Private urbanAreaIDField As String
        
        Private urbanAreaPopField As String
        
        Private incorpPlaceIndField As String
        
        Private tigerPlaceField As String
        
        Private mECLatitudeField As String
        
        Private mECLongitudeField As String
        
        Private mECRadiusField As String
        
        Private mECRadiusMetersField As String
        
        Private houseNumber2Field As String
        
        Private preciselyIdField As String
        
        Private block2010Field As String
        
        ''' <summary>
        ''' Holds the user_field records as an array reference. Like streetSegmentPointsField, it
        ''' stays Nothing when its wrapper element is missing.
        ''' </summary>
        Private user_fieldsField() As user_field
        
        ''' <summary>
        ''' Returns the confidence text exactly as received. No numeric range is enforced, so any
        ''' string, including "" or Nothing, can be set.
        ''' </summary>
        Public Property Confidence() As String
            Get
                Return Me.confidenceField
            End Get
            Set
                ' Like every setter in this class, this stores the value without trimming,
                ' validation or change notification. Later reads return the same reference.
                Me.confidenceField = value
            End Set
        End Property
        
        Public Property ProcessedBy() As String
            Get
                Return Me.processedByField
            End Get
            Set
                Me.processedByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' StreetDataType and the properties that follow map to elements with the same names as the
        ''' properties, because they have no XmlElement attribute. Renaming one of these properties
        ''' therefore changes its XML element name.
        ''' </summary>
        Public Property StreetDataType() As String
            Get
                Return Me.streetDataTypeField
            End Get
            Set
                Me.streetDataTypeField = value
            End Set
        End Property
        
        Public Property LocationCode() As String
            Get
                Return Me.locationCodeField
            End Get
            Set
                Me.locationCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' MatchCode maps to the element "MatchCode". It is distinct from GeocoderMatchCode, which
        ''' maps to "Geocoder.MatchCode", and the two can differ.
        ''' </summary>
        Public Property MatchCode() As String
            Get
                Return Me.matchCodeField
            End Get
            Set
                Me.matchCodeField = value
            End Set
        End Property
        
        Public Property AdditionalInputData() As String
            Get
                Return Me.additionalInputDataField
            End Get
            Set
                Me.additionalInputDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' AddressLine1 and AddressLine2 are plain pass-throughs. Changing them after
        ''' deserialization does not affect PostalCode, City or any other part.
        ''' </summary>
        Public Property AddressLine1() As String
            Get
                Return Me.addressLine1Field
            End Get
            Set
                Me.addressLine1Field = value
            End Set
        End Property
        
        Public Property AddressLine2() As String
            Get
                Return Me.addressLine2Field
            End Get
            Set
                Me.addressLine2Field = value
            End Set
        End Property
        
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        Public Property FirmName() As String
            Get
                Return Me.firmNameField
            End Get
            Set
                Me.firmNameField = value
            End Set
        End Property
        
        Public Property LastLine() As String
            Get
                Return Me.lastLineField
            End Get
            Set
                Me.lastLineField = value
            End Set
        End Property
        
        ''' <summary>
        ''' PostalCode is stored as text. Converting it to a number drops leading zeros, for example
        ''' "02134" becomes 2134, so keep it as a string when it is displayed or compared.
        ''' </summary>
        Public Property PostalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element name is dotted, so the attribute supplies it. Renaming the property is safe,
        ''' but changing this string breaks the mapping. XmlSerializer skips unknown elements by
        ''' default, so the value would silently stay Nothing with no error.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("PostalCode.Base")>  _
        Public Property PostalCodeBase() As String
            Get
                Return Me.postalCodeBaseField
            End Get
            Set
                Me.postalCodeBaseField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Maps the dotted element "PostalCode.AddOn". Like PostalCodeBase, it is set independently
        ''' of PostalCode, so a caller that changes one must update the others itself if they have
        ''' to agree.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("PostalCode.AddOn")>  _
        Public Property PostalCodeAddOn() As String
            Get
                Return Me.postalCodeAddOnField
            End Get
            Set
                Me.postalCodeAddOnField = value
            End Set
        End Property
        
        Public Property RRHC() As String
            Get
                Return Me.rRHCField
            End Get
            Set
                Me.rRHCField = value
            End Set
        End Property
        
        Public Property StateProvince() As String
            Get
                Return Me.stateProvinceField
            End Get
            Set
                Me.stateProvinceField = value
            End Set
        End Property
        
        Public Property USUrbanName() As String
            Get
                Return Me.uSUrbanNameField
            End Get
            Set
                Me.uSUrbanNameField = value
            End Set
        End Property
        
        Public Property PBKey() As String
            Get
                Return Me.pBKeyField
            End Get
            Set
                Me.pBKeyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Latitude is returned as received. Parse it with the invariant culture, as described on
        ''' latitudeField, before doing any arithmetic.
        ''' </summary>
        Public Property Latitude() As String
            Get
                Return Me.latitudeField
            End Get
            Set
                Me.latitudeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Longitude is the counterpart of Latitude and has the same text-only storage and parsing
        ''' rule. The two are set separately, so either one may be Nothing on its own.
        ''' </summary>
        Public Property Longitude() As String
            Get
                Return Me.longitudeField
            End Get
            Set
                Me.longitudeField = value
            End Set
        End Property
        
        Public Property StreetSide() As String
            Get
                Return Me.streetSideField
            End Get
            Set
                Me.streetSideField = value
            End Set
        End Property
        
        ''' <summary>
        ''' BlockLine1 through BlockLine6 follow the same pass-through pattern. A loop over them
        ''' needs six explicit property reads, because there is no indexed access.
        ''' </summary>
        Public Property BlockLine1() As String
            Get
                Return Me.blockLine1Field
            End Get
            Set
                Me.blockLine1Field = value
            End Set
        End Property
        
        Public Property BlockLine2() As String
            Get
                Return Me.blockLine2Field
            End Get
            Set
                Me.blockLine2Field = value
            End Set
        End Property
        
        Public Property BlockLine3() As String
            Get
                Return Me.blockLine3Field
            End Get
            Set
                Me.blockLine3Field = value
            End Set
        End Property
        
        Public Property BlockLine4() As String
            Get
                Return Me.blockLine4Field
            End Get
            Set
                Me.blockLine4Field = value
            End Set
        End Property
        
        Public Property BlockLine5() As String
            Get
                Return Me.blockLine5Field
            End Get
            Set
                Me.blockLine5Field = value
            End Set
        End Property
        
        Public Property BlockLine6() As String
            Get
                Return Me.blockLine6Field
            End Get
            Set
                Me.blockLine6Field = value
            End Set
        End Property
        
        Public Property BlockSuffix() As String
            Get
                Return Me.blockSuffixField
            End Get
            Set
                Me.blockSuffixField = value
            End Set
        End Property
        
        Public Property CBSACode() As String
            Get
                Return Me.cBSACodeField
            End Get
            Set
                Me.cBSACodeField = value
            End Set
        End Property
        
        Public Property CBSAName() As String
            Get
                Return Me.cBSANameField
            End Get
            Set
                Me.cBSANameField = value
            End Set
        End Property
        
        Public Property CBSADivisionCode() As String
            Get
                Return Me.cBSADivisionCodeField
            End Get
            Set
                Me.cBSADivisionCodeField = value
            End Set
        End Property
        
        Public Property CBSADivisionName() As String
            Get
                Return Me.cBSADivisionNameField
            End Get
            Set
                Me.cBSADivisionNameField = value
            End Set
        End Property
        
        Public Property CBSAMetro() As String
            Get
                Return Me.cBSAMetroField
            End Get
            Set
                Me.cBSAMetroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CensusBlockID is kept as a string so that any leading zeros survive. Converting it to
        ''' Long would drop them, and a value longer than 19 digits would overflow.
        ''' </summary>
        Public Property CensusBlockID() As String
            Get
                Return Me.censusBlockIDField
            End Get
            Set
                Me.censusBlockIDField = value
            End Set
        End Property
        
        Public Property CensusTract() As String
            Get
                Return Me.censusTractField
            End Get
            Set
                Me.censusTractField = value
            End Set
        End Property
        
        Public Property CSACode() As String
            Get
                Return Me.cSACodeField
            End Get
            Set
                Me.cSACodeField = value
            End Set
        End Property
        
        Public Property CSAName() As String
            Get
                Return Me.cSANameField
            End Get
            Set
                Me.cSANameField = value
            End Set
        End Property
        
        Public Property USCountyName() As String
            Get
                Return Me.uSCountyNameField
            End Get
            Set
                Me.uSCountyNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' USFIPSCountyNumber, USFIPSStateCode and USFIPSStateCountyCode are three independent
        ''' elements. The combined code is stored as received, not built by concatenating the other
        ''' two here.
        ''' </summary>
        Public Property USFIPSCountyNumber() As String
            Get
                Return Me.uSFIPSCountyNumberField
            End Get
            Set
                Me.uSFIPSCountyNumberField = value
            End Set
        End Property
        
        Public Property USFIPSStateCode() As String
            Get
                Return Me.uSFIPSStateCodeField
            End Get
            Set
                Me.uSFIPSStateCodeField = value
            End Set
        End Property
        
        Public Property USFIPSStateCountyCode() As String
            Get
                Return Me.uSFIPSStateCountyCodeField
            End Get
            Set
                Me.uSFIPSStateCountyCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CenterlineLatitude and CenterlineLongitude follow the same invariant-culture parsing
        ''' rule as Latitude. They are read from their own elements, not derived from the main
        ''' coordinates.
        ''' </summary>
        Public Property CenterlineLatitude() As String
            Get
                Return Me.centerlineLatitudeField
            End Get
            Set
                Me.centerlineLatitudeField = value
            End Set
        End Property
        
        Public Property CenterlineLongitude() As String
            Get
                Return Me.centerlineLongitudeField
            End Get
            Set
                Me.centerlineLongitudeField = value
            End Set
        End Property
        
        Public Property CenterlineDistance() As String
            Get
                Return Me.centerlineDistanceField
            End Get
            Set
                Me.centerlineDistanceField = value
            End Set
        End Property
        
        Public Property CenterlineBearing() As String
            Get
                Return Me.centerlineBearingField
            End Get
            Set
                Me.centerlineBearingField = value
            End Set
        End Property
        
        Public Property CenterlineSegmentCode() As String
            Get
                Return Me.centerlineSegmentCodeField
            End Get
            Set
                Me.centerlineSegmentCodeField = value
            End Set
        End Property
        
        Public Property CenterlineLeadingDirectional() As String
            Get
                Return Me.centerlineLeadingDirectionalField
            End Get
            Set
                Me.centerlineLeadingDirectionalField = value
            End Set
        End Property
        
        Public Property CenterlineStreetName() As String
            Get
                Return Me.centerlineStreetNameField
            End Get
            Set
                Me.centerlineStreetNameField = value
            End Set
        End Property
        
        Public Property CenterlineStreetSuffix() As String
            Get
                Return Me.centerlineStreetSuffixField
            End Get
            Set
                Me.centerlineStreetSuffixField = value
            End Set
        End Property
        
        Public Property CenterlineTrailingDirectional() As String
            Get
                Return Me.centerlineTrailingDirectionalField
            End Get
            Set
                Me.centerlineTrailingDirectionalField = value
            End Set
        End Property
        
        Public Property CenterlineDataCode() As String
            Get
                Return Me.centerlineDataCodeField
            End Get
            Set
                Me.centerlineDataCodeField = value
            End Set
        End Property
        
        Public Property CenterlineDirection() As String
            Get
                Return Me.centerlineDirectionField
            End Get
            Set
                Me.centerlineDirectionField = value
            End Set
        End Property
        
        Public Property CenterlineParity() As String
            Get
                Return Me.centerlineParityField
            End Get
            Set
                Me.centerlineParityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CenterlineIsAlias is text, not Boolean. With Option Strict Off, using it in an If
        ''' converts it through CBool. "True", "False" and numeric text convert, other text throws
        ''' InvalidCastException, and Nothing converts to False.
        ''' </summary>
        Public Property CenterlineIsAlias() As String
            Get
                Return Me.centerlineIsAliasField
            End Get
            Set
                Me.centerlineIsAliasField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The high and low house numbers arrive as separate strings. Nothing checks that low is at
        ''' most high, so a caller that relies on that order must check it itself.
        ''' </summary>
        Public Property CenterlineHouseNumberHigh() As String
            Get
                Return Me.centerlineHouseNumberHighField
            End Get
            Set
                Me.centerlineHouseNumberHighField = value
            End Set
        End Property
        
        Public Property CenterlineHouseNumberLow() As String
            Get
                Return Me.centerlineHouseNumberLowField
            End Get
            Set
                Me.centerlineHouseNumberLowField = value
            End Set
        End Property
        
        Public Property CenterlineRoadClass() As String
            Get
                Return Me.centerlineRoadClassField
            End Get
            Set
                Me.centerlineRoadClassField = value
            End Set
        End Property
        
        Public Property CenterlineBlockLeft() As String
            Get
                Return Me.centerlineBlockLeftField
            End Get
            Set
                Me.centerlineBlockLeftField = value
            End Set
        End Property
        
        Public Property CenterlineBlockRight() As String
            Get
                Return Me.centerlineBlockRightField
            End Get
            Set
                Me.centerlineBlockRightField = value
            End Set
        End Property
        
        Public Property CenterlineBlockSuffixLeft() As String
            Get
                Return Me.centerlineBlockSuffixLeftField
            End Get
            Set
                Me.centerlineBlockSuffixLeftField = value
            End Set
        End Property
        
        Public Property CenterlineBlockSuffixRight() As String
            Get
                Return Me.centerlineBlockSuffixRightField
            End Get
            Set
                Me.centerlineBlockSuffixRightField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DPV is returned verbatim. The class defines no constants for its codes, so any
        ''' comparison is a plain string comparison that is case-sensitive unless the caller chooses
        ''' otherwise.
        ''' </summary>
        Public Property DPV() As String
            Get
                Return Me.dPVField
            End Get
            Set
                Me.dPVField = value
            End Set
        End Property
        
        Public Property DPVFootnote() As String
            Get
                Return Me.dPVFootnoteField
            End Get
            Set
                Me.dPVFootnoteField = value
            End Set
        End Property
        
        Public Property CMRA() As String
            Get
                Return Me.cMRAField
            End Get
            Set
                Me.cMRAField = value
            End Set
        End Property
        
        Public Property GeoConfidenceCentroidLatitude() As String
            Get
                Return Me.geoConfidenceCentroidLatitudeField
            End Get
            Set
                Me.geoConfidenceCentroidLatitudeField = value
            End Set
        End Property
        
        Public Property GeoConfidenceCentroidLongitude() As String
            Get
                Return Me.geoConfidenceCentroidLongitudeField
            End Get
            Set
                Me.geoConfidenceCentroidLongitudeField = value
            End Set
        End Property
        
        Public Property GeoConfidenceCode() As String
            Get
                Return Me.geoConfidenceCodeField
            End Get
            Set
                Me.geoConfidenceCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlArrayItem makes the array serialize as a StreetSegmentPoints wrapper element that
        ''' holds one "StreetSegments" element per item. IsNullable:=false means items are never
        ''' written with an xsi:nil marker.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("StreetSegments", IsNullable:=false)>  _
        Public Property StreetSegmentPoints() As OutputAddressStreetSegmentPointsStreetSegments()
            Get
                Return Me.streetSegmentPointsField
            End Get
            Set
                ' Stores the caller's array reference, not a copy. Later changes to that array's
                ' elements are visible through this property, and the reverse is also true.
                Me.streetSegmentPointsField = value
            End Set
        End Property
        
        Public Property ApartmentLabel() As String
            Get
                Return Me.apartmentLabelField
            End Get
            Set
                Me.apartmentLabelField = value
            End Set
        End Property
        
        Public Property ApartmentLabel2() As String
            Get
                Return Me.apartmentLabel2Field
            End Get
            Set
                Me.apartmentLabel2Field = value
            End Set
        End Property
        
        Public Property ApartmentNumber() As String
            Get
                Return Me.apartmentNumberField
            End Get
            Set
                Me.apartmentNumberField = value
            End Set
        End Property
        
        Public Property ApartmentNumber2() As String
            Get
                Return Me.apartmentNumber2Field
            End Get
            Set
                Me.apartmentNumber2Field = value
            End Set
        End Property
        
        Public Property CrossStreetLeadingDirectional() As String
            Get
                Return Me.crossStreetLeadingDirectionalField
            End Get
            Set
                Me.crossStreetLeadingDirectionalField = value
            End Set
        End Property
        
        Public Property CrossStreetName() As String
            Get
                Return Me.crossStreetNameField
            End Get
            Set
                Me.crossStreetNameField = value
            End Set
        End Property
        
        Public Property CrossStreetSuffix() As String
            Get
                Return Me.crossStreetSuffixField
            End Get
            Set
                Me.crossStreetSuffixField = value
            End Set
        End Property
        
        Public Property CrossStreetTrailingDirectional() As String
            Get
                Return Me.crossStreetTrailingDirectionalField
            End Get
            Set
                Me.crossStreetTrailingDirectionalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' HouseNumber is text, so values with letters or fractions are kept intact. An implicit
        ''' Integer conversion would throw on such text, and on "" as well.
        ''' </summary>
        Public Property HouseNumber() As String
            Get
                Return Me.houseNumberField
            End Get
            Set
                Me.houseNumberField = value
            End Set
        End Property
        
        Public Property LeadingDirectional() As String
            Get
                Return Me.leadingDirectionalField
            End Get
            Set
                Me.leadingDirectionalField = value
            End Set
        End Property
        
        Public Property PrivateMailbox() As String
            Get
                Return Me.privateMailboxField
            End Get
            Set
                Me.privateMailboxField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Maps the dotted element "PrivateMailbox.Designator". It is separate from PrivateMailbox,
        ''' which maps to "PrivateMailbox", so either may be Nothing while the other holds text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("PrivateMailbox.Designator")>  _
        Public Property PrivateMailboxDesignator() As String
            Get
                Return Me.privateMailboxDesignatorField
            End Get
            Set
                Me.privateMailboxDesignatorField = value
            End Set
        End Property
        
        Public Property StreetName() As String
            Get
                Return Me.streetNameField
            End Get
            Set
                Me.streetNameField = value
            End Set
        End Property
        
        Public Property StreetSuffix() As String
            Get
                Return Me.streetSuffixField
            End Get
            Set
                Me.streetSuffixField = value
            End Set
        End Property
        
        Public Property TrailingDirectional() As String
            Get
                Return Me.trailingDirectionalField
            End Get
            Set
                Me.trailingDirectionalField = value
            End Set
        End Property
        
        Public Property CityPreferredName() As String
            Get
                Return Me.cityPreferredNameField
            End Get
            Set
                Me.cityPreferredNameField = value
            End Set
        End Property
        
        Public Property CityStateRecordName() As String
            Get
                Return Me.cityStateRecordNameField
            End Get
            Set
                Me.cityStateRecordNameField = value
            End Set
        End Property
        
        Public Property CityShortName() As String
            Get
                Return Me.cityShortNameField
            End Get
            Set
                Me.cityShortNameField = value
            End Set
        End Property
        
        Public Property DeliveryPointCode() As String
            Get
                Return Me.deliveryPointCodeField
            End Get
            Set
                Me.deliveryPointCodeField = value
            End Set
        End Property
        
        Public Property GovernmentBuilding() As String
            Get
                Return Me.governmentBuildingField
            End Get
            Set
                Me.governmentBuildingField = value
            End Set
        End Property
        
        Public Property PostalBarCode() As String
            Get
                Return Me.postalBarCodeField
            End Get
            Set
                Me.postalBarCodeField = value
            End Set
        End Property
        
        Public Property PostalCodeClass() As String
            Get
                Return Me.postalCodeClassField
            End Get
            Set
                Me.postalCodeClassField = value
            End Set
        End Property
        
        Public Property PostalCodeUnique() As String
            Get
                Return Me.postalCodeUniqueField
            End Get
            Set
                Me.postalCodeUniqueField = value
            End Set
        End Property
        
        Public Property PostalFacility() As String
            Get
                Return Me.postalFacilityField
            End Get
            Set
                Me.postalFacilityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' USBCCheckDigit is stored as received. Nothing here recomputes it from PostalBarCode, so
        ''' editing PostalBarCode leaves it stale.
        ''' </summary>
        Public Property USBCCheckDigit() As String
            Get
                Return Me.uSBCCheckDigitField
            End Get
            Set
                Me.uSBCCheckDigitField = value
            End Set
        End Property
        
        Public Property USCarrierRouteCode() As String
            Get
                Return Me.uSCarrierRouteCodeField
            End Get
            Set
                Me.uSCarrierRouteCodeField = value
            End Set
        End Property
        
        Public Property USCarrierRouteSort() As String
            Get
                Return Me.uSCarrierRouteSortField
            End Get
            Set
                Me.uSCarrierRouteSortField = value
            End Set
        End Property
        
        Public Property USCityDelivery() As String
            Get
                Return Me.uSCityDeliveryField
            End Get
            Set
                Me.uSCityDeliveryField = value
            End Set
        End Property
        
        Public Property USLOTCode() As String
            Get
                Return Me.uSLOTCodeField
            End Get
            Set
                Me.uSLOTCodeField = value
            End Set
        End Property
        
        Public Property USLACS() As String
            Get
                Return Me.uSLACSField
            End Get
            Set
                Me.uSLACSField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Maps the dotted element "USLACS.ReturnCode". The attribute string must match the
        ''' service's element name exactly, including case, for deserialization to fill it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("USLACS.ReturnCode")>  _
        Public Property USLACSReturnCode() As String
            Get
                Return Me.uSLACSReturnCodeField
            End Get
            Set
                Me.uSLACSReturnCodeField = value
            End Set
        End Property
        
        Public Property AddressLineResolved() As String
            Get
                Return Me.addressLineResolvedField
            End Get
            Set
                Me.addressLineResolvedField = value
            End Set
        End Property
        
        Public Property CountryLevel() As String
            Get
                Return Me.countryLevelField
            End Get
            Set
                Me.countryLevelField = value
            End Set
        End Property
        
        Public Property EWSMatch() As String
            Get
                Return Me.eWSMatchField
            End Get
            Set
                Me.eWSMatchField = value
            End Set
        End Property
        
        Public Property GeoStanMatchScore() As String
            Get
                Return Me.geoStanMatchScoreField
            End Get
            Set
                Me.geoStanMatchScoreField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Maps "Geocoder.MatchCode", an element separate from "MatchCode". Code choosing between
        ''' the two must read the intended property, because neither falls back to the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Geocoder.MatchCode")>  _
        Public Property GeocoderMatchCode() As String
            Get
                Return Me.geocoderMatchCodeField
            End Get
            Set
                Me.geocoderMatchCodeField = value
            End Set
        End Property
        
        Public Property Intersection() As String
            Get
                Return Me.intersectionField
            End Get
            Set
                Me.intersectionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsAlias has the same String-to-Boolean conversion rules as CenterlineIsAlias. Compare
        ''' the text directly if unexpected values must not throw.
        ''' </summary>
        Public Property IsAlias() As String
            Get
                Return Me.isAliasField
            End Get
            Set
                Me.isAliasField = value
            End Set
        End Property
        
        Public Property IsCloseMatch() As String
            Get
                Return Me.isCloseMatchField
            End Get
            Set
                Me.isCloseMatchField = value
            End Set
        End Property
        
        Public Property LACSAddress() As String
            Get
                Return Me.lACSAddressField
            End Get
            Set
                Me.lACSAddressField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Maps "LocationCode.Description". This text is not looked up from LocationCode. Both come
        ''' from their own elements, so changing LocationCode leaves the description unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("LocationCode.Description")>  _
        Public Property LocationCodeDescription() As String
            Get
                Return Me.locationCodeDescriptionField
            End Get
            Set
                Me.locationCodeDescriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Maps "MatchCode.Description". It is stored independently of MatchCode, so a caller that
        ''' changes MatchCode must also set this value if the two have to agree.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("MatchCode.Description")>  _
        Public Property MatchCodeDescription() As String
            Get
                Return Me.matchCodeDescriptionField
            End Get
            Set
                Me.matchCodeDescriptionField = value
            End Set
        End Property
        
        Public Property RecordType() As String
            Get
                Return Me.recordTypeField
            End Get
            Set
                Me.recordTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Maps "RecordType.Default". It is independent of RecordType, and no default is applied in
        ''' code when RecordType is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RecordType.Default")>  _
        Public Property RecordTypeDefault() As String
            Get
                Return Me.recordTypeDefaultField
            End Get
            Set
                Me.recordTypeDefaultField = value
            End Set
        End Property
        
        Public Property DatabaseVersion() As String
            Get
                Return Me.databaseVersionField
            End Get
            Set
                Me.databaseVersionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ExpirationDate is a string. The class assumes no date format, so parse it with an
        ''' explicit format and culture when a DateTime is needed.
        ''' </summary>
        Public Property ExpirationDate() As String
            Get
                Return Me.expirationDateField
            End Get
            Set
                Me.expirationDateField = value
            End Set
        End Property
        
        Public Property StreetDataCode() As String
            Get
                Return Me.streetDataCodeField
            End Get
            Set
                Me.streetDataCodeField = value
            End Set
        End Property
        
        Public Property Alternate() As String
            Get
                Return Me.alternateField
            End Get
            Set
                Me.alternateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' HouseNumberHigh and HouseNumberLow bound a range as text. Compare them numerically,
        ''' because ordinal comparison puts "100" before "99".
        ''' </summary>
        Public Property HouseNumberHigh() As String
            Get
                Return Me.houseNumberHighField
            End Get
            Set
                Me.houseNumberHighField = value
            End Set
        End Property
        
        Public Property HouseNumberLow() As String
            Get
                Return Me.houseNumberLowField
            End Get
            Set
                Me.houseNumberLowField = value
            End Set
        End Property
        
        Public Property HouseNumberParity() As String
            Get
                Return Me.houseNumberParityField
            End Get
            Set
                Me.houseNumberParityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The high and low postal code extensions are separate strings, with the same
        ''' numeric-comparison caution as the house number range.
        ''' </summary>
        Public Property PostalCodeExtensionHigh() As String
            Get
                Return Me.postalCodeExtensionHighField
            End Get
            Set
                Me.postalCodeExtensionHighField = value
            End Set
        End Property
        
        Public Property PostalCodeExtensionLow() As String
            Get
                Return Me.postalCodeExtensionLowField
            End Get
            Set
                Me.postalCodeExtensionLowField = value
            End Set
        End Property
        
        Public Property UnitNumberHigh() As String
            Get
                Return Me.unitNumberHighField
            End Get
            Set
                Me.unitNumberHighField = value
            End Set
        End Property
        
        Public Property UnitNumberLow() As String
            Get
                Return Me.unitNumberLowField
            End Get
            Set
                Me.unitNumberLowField = value
            End Set
        End Property
        
        Public Property UnitNumberParity() As String
            Get
                Return Me.unitNumberParityField
            End Get
            Set
                Me.unitNumberParityField = value
            End Set
        End Property
        
        Public Property BlockLeft() As String
            Get
                Return Me.blockLeftField
            End Get
            Set
                Me.blockLeftField = value
            End Set
        End Property
        
        Public Property BlockRight() As String
            Get
                Return Me.blockRightField
            End Get
            Set
                Me.blockRightField = value
            End Set
        End Property
        
        Public Property BlockSuffixLeft() As String
            Get
                Return Me.blockSuffixLeftField
            End Get
            Set
                Me.blockSuffixLeftField = value
            End Set
        End Property
        
        Public Property BlockSuffixRight() As String
            Get
                Return Me.blockSuffixRightField
            End Get
            Set
                Me.blockSuffixRightField = value
            End Set
        End Property
        
        Public Property RoadClass() As String
            Get
                Return Me.roadClassField
            End Get
            Set
                Me.roadClassField = value
            End Set
        End Property
        
        Public Property SegmentCode() As String
            Get
                Return Me.segmentCodeField
            End Get
            Set
                Me.segmentCodeField = value
            End Set
        End Property
        
        Public Property SegmentDirection() As String
            Get
                Return Me.segmentDirectionField
            End Get
            Set
                Me.segmentDirectionField = value
            End Set
        End Property
        
        Public Property SegmentHouseNumberHigh() As String
            Get
                Return Me.segmentHouseNumberHighField
            End Get
            Set
                Me.segmentHouseNumberHighField = value
            End Set
        End Property
        
        Public Property SegmentHouseNumberLow() As String
            Get
                Return Me.segmentHouseNumberLowField
            End Get
            Set
                Me.segmentHouseNumberLowField = value
            End Set
        End Property
        
        Public Property SegmentLength() As String
            Get
                Return Me.segmentLengthField
            End Get
            Set
                Me.segmentLengthField = value
            End Set
        End Property
        
        Public Property SegmentParity() As String
            Get
                Return Me.segmentParityField
            End Get
            Set
                Me.segmentParityField = value
            End Set
        End Property
        
        Public Property PointCode() As String
            Get
                Return Me.pointCodeField
            End Get
            Set
                Me.pointCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Maps "StreetSide.NAVTEQ", which is distinct from the "StreetSide" element behind
        ''' StreetSide. The two are never reconciled here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("StreetSide.NAVTEQ")>  _
        Public Property StreetSideNAVTEQ() As String
            Get
                Return Me.streetSideNAVTEQField
            End Get
            Set
                Me.streetSideNAVTEQField = value
            End Set
        End Property
        
        Public Property InputKeyValue() As String
            Get
                Return Me.inputKeyValueField
            End Get
            Set
                Me.inputKeyValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' AddressLine3 continues the address lines declared earlier. Because it is declared after
        ''' InputKeyValue, XmlSerializer writes its element after InputKeyValue, not next to
        ''' AddressLine2.
        ''' </summary>
        Public Property AddressLine3() As String
            Get
                Return Me.addressLine3Field
            End Get
            Set
                Me.addressLine3Field = value
            End Set
        End Property
        
        Public Property AddressLine4() As String
            Get
                Return Me.addressLine4Field
            End Get
            Set
                Me.addressLine4Field = value
            End Set
        End Property
        
        Public Property AddressLine5() As String
            Get
                Return Me.addressLine5Field
            End Get
            Set
                Me.addressLine5Field = value
            End Set
        End Property
        
        Public Property AddressLine6() As String
            Get
                Return Me.addressLine6Field
            End Get
            Set
                Me.addressLine6Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Status maps to the element "Status". It is a separate value from StatusCode and
        ''' StatusDescription, and setting it does not change them.
        ''' </summary>
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Maps "Status.Code". No mapping from code to description exists in this class, so
        ''' StatusDescription must be set separately.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Status.Code")>  _
        Public Property StatusCode() As String
            Get
                Return Me.statusCodeField
            End Get
            Set
                Me.statusCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Maps "Status.Description". It stays Nothing when the element is missing, even if
        ''' Status.Code is present.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Status.Description")>  _
        Public Property StatusDescription() As String
            Get
                Return Me.statusDescriptionField
            End Get
            Set
                Me.statusDescriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Alias* properties are filled only from their own elements. Code that wants alias
        ''' values with a fallback to the main address must do the fallback itself, since an absent
        ''' alias element leaves Nothing.
        ''' </summary>
        Public Property AliasHouseNumberLow() As String
            Get
                Return Me.aliasHouseNumberLowField
            End Get
            Set
                Me.aliasHouseNumberLowField = value
            End Set
        End Property
        
        Public Property AliasHouseNumberHigh() As String
            Get
                Return Me.aliasHouseNumberHighField
            End Get
            Set
                Me.aliasHouseNumberHighField = value
            End Set
        End Property
        
        Public Property AliasLeadingDirectional() As String
            Get
                Return Me.aliasLeadingDirectionalField
            End Get
            Set
                Me.aliasLeadingDirectionalField = value
            End Set
        End Property
        
        Public Property AliasStreetName() As String
            Get
                Return Me.aliasStreetNameField
            End Get
            Set
                Me.aliasStreetNameField = value
            End Set
        End Property
        
        Public Property AliasStreetSuffix() As String
            Get
                Return Me.aliasStreetSuffixField
            End Get
            Set
                Me.aliasStreetSuffixField = value
            End Set
        End Property
        
        Public Property AliasTrailingDirectional() As String
            Get
                Return Me.aliasTrailingDirectionalField
            End Get
            Set
                Me.aliasTrailingDirectionalField = value
            End Set
        End Property
        
        Public Property AliasApartmentLabel() As String
            Get
                Return Me.aliasApartmentLabelField
            End Get
            Set
                Me.aliasApartmentLabelField = value
            End Set
        End Property
        
        Public Property AliasUnitNumberLow() As String
            Get
                Return Me.aliasUnitNumberLowField
            End Get
            Set
                Me.aliasUnitNumberLowField = value
            End Set
        End Property
        
        Public Property AliasUnitNumberHigh() As String
            Get
                Return Me.aliasUnitNumberHighField
            End Get
            Set
                Me.aliasUnitNumberHighField = value
            End Set
        End Property
        
        Public Property AliasPostalCode() As String
            Get
                Return Me.aliasPostalCodeField
            End Get
            Set
                Me.aliasPostalCodeField = value
            End Set
        End Property
        
        Public Property AliasPostalCodeExtensionLow() As String
            Get
                Return Me.aliasPostalCodeExtensionLowField
            End Get
            Set
                Me.aliasPostalCodeExtensionLowField = value
            End Set
        End Property
        
        Public Property AliasPostalCodeExtensionHigh() As String
            Get
                Return Me.aliasPostalCodeExtensionHighField
            End Get
            Set
                Me.aliasPostalCodeExtensionHighField = value
            End Set
        End Property
        
        Public Property AliasUSCarrierRouteCode() As String
            Get
                Return Me.aliasUSCarrierRouteCodeField
            End Get
            Set
                Me.aliasUSCarrierRouteCodeField = value
            End Set
        End Property
        
        Public Property AliasAlternate() As String
            Get
                Return Me.aliasAlternateField
            End Get
            Set
                Me.aliasAlternateField = value
            End Set
        End Property
        
        Public Property AliasRecordType() As String
            Get
                Return Me.aliasRecordTypeField
            End Get
            Set
                Me.aliasRecordTypeField = value
            End Set
        End Property
        
        Public Property AuxiliaryData() As String
            Get
                Return Me.auxiliaryDataField
            End Get
            Set
                Me.auxiliaryDataField = value
            End Set
        End Property
        
        Public Property MCDName() As String
            Get
                Return Me.mCDNameField
            End Get
            Set
                Me.mCDNameField = value
            End Set
        End Property
        
        Public Property MCDCode() As String
            Get
                Return Me.mCDCodeField
            End Get
            Set
                Me.mCDCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ElevationMeters is text. Parse it with the invariant culture, because a decimal point
        ''' would be misread under a culture that uses "," as its decimal separator.
        ''' </summary>
        Public Property ElevationMeters() As String
            Get
                Return Me.elevationMetersField
            End Get
            Set
                Me.elevationMetersField = value
            End Set
        End Property
        
        Public Property ResidentialBusiness() As String
            Get
                Return Me.residentialBusinessField
            End Get
            Set
                Me.residentialBusinessField = value
            End Set
        End Property
        
        Public Property AddressType() As String
            Get
                Return Me.addressTypeField
            End Get
            Set
                Me.addressTypeField = value
            End Set
        End Property
        
        Public Property LotSize() As String
            Get
                Return Me.lotSizeField
            End Get
            Set
                Me.lotSizeField = value
            End Set
        End Property
        
        Public Property LotSizeMeters() As String
            Get
                Return Me.lotSizeMetersField
            End Get
            Set
                Me.lotSizeMetersField = value
            End Set
        End Property
        
        Public Property TigerFaceID() As String
            Get
                Return Me.tigerFaceIDField
            End Get
            Set
                Me.tigerFaceIDField = value
            End Set
        End Property
        
        Public Property Urbanicity() As String
            Get
                Return Me.urbanicityField
            End Get
            Set
                Me.urbanicityField = value
            End Set
        End Property
        
        Public Property UrbanAreaID() As String
            Get
                Return Me.urbanAreaIDField
            End Get
            Set
                Me.urbanAreaIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' UrbanAreaPop is a count held as text. An implicit Integer conversion throws
        ''' InvalidCastException on "" and on digits beyond Integer.MaxValue (2147483647), so use
        ''' Long.TryParse when the value may be blank or large.
        ''' </summary>
        Public Property UrbanAreaPop() As String
            Get
                Return Me.urbanAreaPopField
            End Get
            Set
                Me.urbanAreaPopField = value
            End Set
        End Property
        
        Public Property IncorpPlaceInd() As String
            Get
                Return Me.incorpPlaceIndField
            End Get
            Set
                Me.incorpPlaceIndField = value
            End Set
        End Property
        
        Public Property TigerPlace() As String
            Get
                Return Me.tigerPlaceField
            End Get
            Set
                Me.tigerPlaceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' MECLatitude and MECLongitude follow the same invariant-culture parsing rule as Latitude.
        ''' MECRadius and MECRadiusMeters are two separate strings, and neither is converted from
        ''' the other here.
        ''' </summary>
        Public Property MECLatitude() As String
            Get
                Return Me.mECLatitudeField
            End Get
            Set
                Me.mECLatitudeField = value
            End Set
        End Property
        
        Public Property MECLongitude() As String
            Get
                Return Me.mECLongitudeField
            End Get
            Set
                Me.mECLongitudeField = value
            End Set
        End Property
        
        Public Property MECRadius() As String
            Get
                Return Me.mECRadiusField
            End Get
            Set
                Me.mECRadiusField = value
            End Set
        End Property
        
        Public Property MECRadiusMeters() As String
            Get
                Return Me.mECRadiusMetersField
            End Get
            Set
                Me.mECRadiusMetersField = value
            End Set
        End Property
        
        Public Property HouseNumber2() As String
            Get
                Return Me.houseNumber2Field
            End Get
            Set
                Me.houseNumber2Field = value
            End Set
        End Property
        
        Public Property PreciselyId() As String
            Get
                Return Me.preciselyIdField
            End Get
            Set
                Me.preciselyIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Block2010 is a separate element from CensusBlockID and BlockSuffix. Nothing here derives
        ''' it from them.
        ''' </summary>
        Public Property Block2010() As String
            Get
                Return Me.block2010Field
            End Get
            Set
                Me.block2010Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no element name given, each item serializes as an element named after its type,
        ''' "user_field", inside a "user_fields" wrapper. IsNullable:=false means items are never
        ''' written with an xsi:nil marker.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property user_fields() As user_field()
            Get
                Return Me.user_fieldsField
            End Get
            Set
                ' Stores the caller's array reference unchanged. Setting Nothing removes the
                ' wrapper element from the serialized output, while a zero-length array is still
                ' written as an empty wrapper element.
                Me.user_fieldsField = value
            End Set
        End Property
    End Class
    
End Namespace
