' Defines the enumerated option values and one callback delegate used in the XML messages of a USA
' address geocoding service, all under that service's XML namespace. Most enums are Y/N switches.
' The rest choose among named modes such as match strictness, centroid preference, datum, output
' casing or search area. CallGeocodeAddressUSACompletedEventHandler fixes the signature for
' handlers told when an asynchronous geocode call finishes; they receive the sender and a
' CallGeocodeAddressUSACompletedEventArgs. Option Strict On rejects implicit narrowing
' conversions, so turning a Boolean or Integer into one of these enums needs an explicit
' conversion.
Option Strict On
Option Explicit On


Namespace Objects.PitneyBowes.PBGeocodeAddressUSAService
    
    ''' <summary>
    ''' None of the enums here carries an XmlEnum attribute, so XmlSerializer writes each member's
    ''' own name as its XML text. Y is written as "Y" and PreferPOBox as "PreferPOBox", so renaming
    ''' a member changes what is sent. Members are numbered from 0 in declaration order, which makes
    ''' Y 0 and N 1 in every Y/N enum; a field left at its default therefore holds Y, not N.
    ''' Reordering members shifts those numbers without changing the XML text, and reading back a
    ''' string that is not listed makes the serializer throw an InvalidOperationException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum AddressPointInterpolation

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum AddressPreference

        '''<remarks/>
        PreferBottom

        '''<remarks/>
        PreferStreetAddress

        '''<remarks/>
        PreferPOBox
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum AlwaysFindCandidates

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum BuildingSearch

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub CallGeocodeAddressUSACompletedEventHandler(ByVal sender As Object, ByVal e As CallGeocodeAddressUSACompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum CentroidPreference

        '''<remarks/>
        NoCentroids

        '''<remarks/>
        AllCentroids

        '''<remarks/>
        AddressUnavailable

        '''<remarks/>
        None
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum CloseMatchesOnly

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum Datum

        '''<remarks/>
        NAD27

        '''<remarks/>
        NAD83
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum ExtendedMatchCode

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum FIND_APPROXIMATE_PBKEY

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum FIND_SEARCH_AREA

        '''<remarks/>
        FIND_SEARCH_AREA_FINANCE

        '''<remarks/>
        FIND_SEARCH_AREA_CITY

        '''<remarks/>
        FIND_SEARCH_AREA_EXPANDED

        '''<remarks/>
        FIND_EXPND_SRCH_LIM_TO_STATE

        '''<remarks/>
        FIND_SEARCH_AREA_DEFAULT
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum FallbackToGeographic

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum FallbackToStreet

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum FirmNameSearch

        '''<remarks/>
        Never

        '''<remarks/>
        OnAddressLineFail

        '''<remarks/>
        Always
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum FirstLetterSearch

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum KeepCandidates

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum KeepMultimatch

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum LatLonFormat

        '''<remarks/>
        [Decimal]

        '''<remarks/>
        [Integer]
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum MatchMode

        '''<remarks/>
        Custom

        '''<remarks/>
        Exact

        '''<remarks/>
        Close

        '''<remarks/>
        Relax

        '''<remarks/>
        Interactive

        '''<remarks/>
        CASS
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum MustMatchCity

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum MustMatchHouseNumber

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum MustMatchPostalCode

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum MustMatchStateProvince

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum MustMatchStreet

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum OutputCasing

        '''<remarks/>
        M

        '''<remarks/>
        U
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum OutputFormattedOnFail

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum OutputPostalCodeSeparator

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum OutputVerbose

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum PerformDPV

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum PerformLACSLink

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum PredictiveLastLine

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum PreferZipCodeOverCity

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum RetrieveAPN

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Enum RetrieveElevation

        '''<remarks/>
        Y

        '''<remarks/>
        N
    End Enum
End Namespace
