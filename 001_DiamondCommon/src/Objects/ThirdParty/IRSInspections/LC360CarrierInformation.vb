' Defines two serializable data objects. The first bundles an Image, a DiamondValidation, a
' manual-order flag and a collection of LocationInspectionRequest items; the second, the request
' type, pairs an inspection type string with a Location. Every property setter routes its
' assignment through SetFieldValue inherited from InsObject, passing the field, the new value, a
' name string and False. Only the request type does work in its serialization callbacks: it turns
' a blank inspection type into Nothing before a write and back into an empty string after a write
' or a read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy

Namespace Objects.ThirdParty.IRSInspections

    <Serializable(), KnownType(GetType(Image)), KnownType(GetType(DiamondValidation)), KnownType(GetType(LocationInspectionRequest))>
    Partial Public Class LC360CarrierInformation
        Inherits InsObject

#Region "Statics"
#End Region

#Region " Public Enumerations "
#End Region 'Public Enumerations


#Region " Members "
        <DataMember(Name:="Image", EmitDefaultValue:=False)> Protected m_Image As Image
        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> Private m_DiamondValidation As DiamondValidation = New DiamondValidation
        ''' <summary>
        ''' False is the Boolean default, so with EmitDefaultValue:=False an unset flag is left out
        ''' of the data-contract output and reads back as False.
        ''' </summary>
        <DataMember(Name:="ManualOrder", EmitDefaultValue:=False)> Private m_ManualOrder As Boolean
#End Region


#Region " Constructor(s) "
        Public Sub New()
            MyBase.new()
            ' The collection is created here rather than at its declaration further down, so a
            ' newly built object returns an empty collection, not Nothing, from
            ' LocationInspectionRequests.
            Me.m_LocationInspectionRequests = New InsCollection(Of LocationInspectionRequest)
        End Sub
#End Region

#Region " Properties "
        Public Property Image As Image
            Get
                Return DirectCast(Me.m_Image, Image)
            End Get
            Set(value As Image)
                Me.SetFieldValue(Of Image)(Me.m_Image, value, "Image", False)
            End Set
        End Property

        Public Property DiamondValidation As DiamondValidation
            Get
                Return Me.m_DiamondValidation
            End Get
            Set(value As DiamondValidation)
                Me.SetFieldValue(Of DiamondValidation)(Me.m_DiamondValidation, value, "DiamondValidation", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="LocationInspectionRequests", EmitDefaultValue:=False)>
        Protected m_LocationInspectionRequests As InsCollection(Of LocationInspectionRequest)

        Public Property LocationInspectionRequests As InsCollection(Of LocationInspectionRequest)
            Get
                Return Me.m_LocationInspectionRequests
            End Get
            Set(value As InsCollection(Of LocationInspectionRequest))
                Me.SetFieldValue(Of InsCollection(Of LocationInspectionRequest))(Me.m_LocationInspectionRequests, value, "InspectionLocationRequests", False)
            End Set
        End Property

        Public Property ManualOrder As Boolean
            Get
                Return Me.m_ManualOrder
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ManualOrder, value, "ManualOrder", False)
            End Set
        End Property
#End Region

#Region " Methods "
        ''' <summary>
        ''' The serializer calls these hooks around writing and reading; they are empty here, so
        ''' fields are written and read as they stand, with no blank-to-Nothing swapping.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

#End Region

    End Class 'LC360CarrierInformation

    <Serializable(), KnownType(GetType(Location))>
    Public Class LocationInspectionRequest
        Inherits InsObject

#Region "Statics"
#End Region

#Region " Public Enumerations "
#End Region 'Public Enumerations


#Region " Members "
        ''' <summary>
        ''' Starts as an empty string; the three callbacks below keep the field non-Nothing in
        ''' memory outside of a write.
        ''' </summary>
        <DataMember(Name:="InspectionType", EmitDefaultValue:=False)> Private m_InspectionType As String = String.Empty
        <DataMember(Name:="Location", EmitDefaultValue:=False)> Private m_Location As Location = New Location
#End Region


#Region " Constructor(s) "
        Public Sub New()
            MyBase.new()
        End Sub
#End Region

#Region " Properties "
        Public Property InspectionType As String
            Get
                Return Me.m_InspectionType
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_InspectionType, value, "InspectionType", False)
            End Set
        End Property

        Public Property Location As Location
            Get
                Return Me.m_Location
            End Get
            Set(value As Location)
                Me.SetFieldValue(Of Location)(Me.m_Location, value, "Location", False)
            End Set
        End Property

#End Region

#Region " Methods "
        ''' <summary>
        ''' Before a write, an empty or whitespace-only type such as "  " becomes Nothing, the
        ''' String default, so EmitDefaultValue:=False drops the member from the output.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_InspectionType) Then
                m_InspectionType = Nothing
            End If

        End Sub

        ''' <summary>
        ''' After the write the Nothing is put back as an empty string, so callers see a string
        ''' again; a value of "  " therefore comes back as "", not as the original spaces.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_InspectionType Is Nothing Then
                m_InspectionType = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' A member missing from the input, or sent as null, leaves the field Nothing; resetting it
        ''' to an empty string keeps the getter from returning Nothing.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_InspectionType Is Nothing Then
                m_InspectionType = String.Empty
            End If

        End Sub
#End Region

    End Class
End Namespace 'Diamond.Common.Objects.ThirdParty.IRSInspections
