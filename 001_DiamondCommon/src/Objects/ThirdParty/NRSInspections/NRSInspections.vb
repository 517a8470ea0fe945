' Describes an inspection exchange payload made of two classes. The info class carries an optional
' policy image, a validation object and a collection of LocationInspectionRequest items. Each
' request carries a service code, a plan id, a family-unit count and a Location. Both classes
' derive from InsObject and set every field through SetFieldValue with False as the last argument.
' The constructors create the nested validation, collection and location objects, and KnownType
' attributes list the nested types for the serializer. Only LocationInspectionRequest does work in
' its serialization callbacks, switching PlanID between empty string and Nothing.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy
Imports System.CodeDom
Imports System.Runtime.InteropServices
Imports Diamond.Common.Objects.Policy.Risk
Imports Diamond.Common.Objects.ThirdParty

Namespace Objects.ThirdParty.NRSInspections

    <Serializable>
    <KnownType(GetType(Policy.Image))>
    <KnownType(GetType(DiamondValidation))>
    <KnownType(GetType(LocationInspectionRequest))>
    Partial Public Class NRSInspectionInfo
        Inherits InsObject

#Region "Member Variables"
        ''If NRS sent a request to DiamondClaim when claim is created for a risk that wasn't inspected by them before.
        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Protected m_Image As Policy.Image

        ''' <summary>
        ''' Created by the constructor, but deserialization does not run constructors. If this
        ''' member is absent from incoming data, it is Nothing afterwards, since the callbacks below
        ''' do nothing.
        ''' </summary>
        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
        Private m_DiamondValidation As DiamondValidation

#End Region

#Region "Objects"
        Public Property Image() As Policy.Image
            Get
                Return m_Image
            End Get
            Set(value As Policy.Image)
                Me.SetFieldValue(m_Image, value, "Image", False)
            End Set
        End Property

        Public Property DiamondValidation() As DiamondValidation
            Get
                Return m_DiamondValidation
            End Get
            Set(value As DiamondValidation)
                Me.SetFieldValue(m_DiamondValidation, value, "DiamondValidation", False)
            End Set
        End Property
        ''' <summary>
        ''' Declared inside the Objects region, away from the other fields, but serialized in the
        ''' same way under the name LocationInspectionRequests.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="LocationInspectionRequests", EmitDefaultValue:=False)>
        Protected m_LocationInspectionRequests As InsCollection(Of LocationInspectionRequest)

        Public Property LocationInspectionRequests() As InsCollection(Of LocationInspectionRequest)
            Get
                Return m_LocationInspectionRequests
            End Get
            Set(value As InsCollection(Of LocationInspectionRequest))
                Me.SetFieldValue(m_LocationInspectionRequests, value, "LocationInspectionRequests", False)
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Constructor
        ''' </summary>
        Public Sub New()
            ' Image is left Nothing here; only the validation object and the request collection
            ' are created. Nothing in this class recreates them after deserialization.
            m_DiamondValidation = New DiamondValidation()
            Me.m_LocationInspectionRequests = New InsCollection(Of LocationInspectionRequest)()
        End Sub

#Region "Methods"

        ''' <summary>
        ''' These three hooks have no body, so this class normalizes none of its fields around
        ''' serialization, unlike LocationInspectionRequest.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' One location to inspect. Its constructor and callbacks keep PlanID as a non-Nothing string
    ''' whenever the object is in use.
    ''' </summary>
    <Serializable>
    <KnownType(GetType(Location))>
    Public Class LocationInspectionRequest
        Inherits InsObject

#Region "Member Variables"
        ''The service code. Ex: 1=Underwriting and 3=Renewal
        <DataMember(Name:="ServiceID", EmitDefaultValue:=False)>
        Private m_ServiceID As Byte

        ''Plan’s identification name / number associated to the location. Ex: MR, MR2, MR-V, HB2004, etc.
        <DataMember(Name:="PlanID", EmitDefaultValue:=False)>
        Private m_PlanID As String

        ''' <summary>
        ''' A Byte holds 0 to 255. Converting a larger Integer, such as 256, into this property
        ''' throws OverflowException under VB's default overflow checking.
        ''' </summary>
        <DataMember(Name:="NumberOfFamilyUnits", EmitDefaultValue:=False)>
        Private m_NumberOfFamilyUnits As Byte

        <DataMember(Name:="Location", EmitDefaultValue:=False)>
        Private m_Location As Location

#End Region

#Region "Objects"

        ''' <summary>
        ''' A 0 value is omitted by EmitDefaultValue:=False and reads back as 0. Setting it passes
        ''' False to SetFieldValue, as every setter in this file does.
        ''' </summary>
        Public Property ServiceID() As Byte
            Get
                Return m_ServiceID
            End Get
            Set(value As Byte)
                Me.SetFieldValue(m_ServiceID, value, "ServiceID", False)
            End Set
        End Property

        Public Property PlanID() As String
            Get
                Return m_PlanID
            End Get
            Set(value As String)
                Me.SetFieldValue(m_PlanID, value, "PlanID", False)
            End Set
        End Property

        Public Property NumberOfFamilyUnits() As Byte
            Get
                Return m_NumberOfFamilyUnits
            End Get
            Set(value As Byte)
                Me.SetFieldValue(m_NumberOfFamilyUnits, value, "NumberOfFamilyUnits", False)
            End Set
        End Property

        Public Property Location() As Location
            Get
                Return m_Location
            End Get
            Set(value As Location)
                Me.SetFieldValue(m_Location, value, "Location", False)
            End Set
        End Property


#End Region

        ''' <summary>
        ''' Constructor
        ''' </summary>
        Public Sub New()
            ' Location is created here and is not recreated after deserialization. If it is absent
            ' from incoming data, it reads back as Nothing.
            m_PlanID = String.Empty
            m_Location = New Location()
        End Sub

#Region "Methods"

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: "  " or "" becomes Nothing, so PlanID is left out of the output. After
            ' serialization it comes back as "", not the original blanks.
            If (String.IsNullOrWhiteSpace(m_PlanID)) Then
                m_PlanID = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores String.Empty after writing, so the object still holding the data never
            ' exposes a Nothing PlanID.
            If (ReferenceEquals(m_PlanID, Nothing)) Then
                m_PlanID = String.Empty
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Covers a PlanID missing from incoming data, because the constructor's String.Empty
            ' is not applied when deserializing.
            If (ReferenceEquals(m_PlanID, Nothing)) Then
                m_PlanID = String.Empty
            End If
        End Sub

#End Region

    End Class
End Namespace
