' Holds the street segment points part of a US address geocoding response, shaped for
' XmlSerializer: the SegmentPoints array maps to one wrapper element whose children are each named
' SegmentPoint.
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace Objects.PitneyBowes.PBGeocodeAddressUSAService
    <GeneratedCodeAttribute("wsdl", "4.8.3928.0"), SerializableAttribute(), DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), XmlTypeAttribute(TypeName:="Output.Address.StreetSegmentPoints.StreetSegments", [Namespace]:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>
    Public Class OutputAddressStreetSegmentPointsStreetSegments
        Inherits Object

        Private segmentPointsField() As OutputAddressStreetSegmentPointsStreetSegmentsSegmentPointsSegmentPoint

        ''' <summary>
        ''' With IsNullable set to False, null array entries are left out instead of being written
        ''' as nil elements; the getter returns the backing array itself, so callers share one
        ''' instance.
        ''' </summary>
        <XmlArrayItemAttribute("SegmentPoint", IsNullable:=False)>
        Public Property SegmentPoints() As OutputAddressStreetSegmentPointsStreetSegmentsSegmentPointsSegmentPoint()
            Get
                Return Me.segmentPointsField
            End Get
            Set
                Me.segmentPointsField = value
            End Set
        End Property
    End Class
End Namespace
