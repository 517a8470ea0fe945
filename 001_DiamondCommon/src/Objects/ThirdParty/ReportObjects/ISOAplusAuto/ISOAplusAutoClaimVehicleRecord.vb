' Holds a vehicle's description and VIN from an auto claim report as two strings, serialized by
' data contract under fixed member names. Before writing, blank values are set to Nothing so
' EmitDefaultValue:=False omits them. After writing and after reading, Nothing is replaced with
' String.Empty, following the same callback pattern as the claim party record.
Imports System.Runtime.Serialization
Namespace Objects.ThirdParty.ReportObjects.ISOAplusAuto

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ISOAplusAutoClaimVehicleRecord
        Inherits InsObject

#Region " Private Members "

        ' Only define non-nullable fields and Data Members that we want to add EmitDefaultValue property
        ' to emit empty or null values.

        <DataMember(Name:="VehicleDescription", EmitDefaultValue:=False)>
        Private m_VehicleDescription As String = String.Empty

        <DataMember(Name:="VIN", EmitDefaultValue:=False)>
        Private m_VIN As String = String.Empty

#End Region

#Region "Public Properties"


        Public Property VehicleDescription As String
            Get
                Return m_VehicleDescription
            End Get
            Set(value As String)
                SetFieldValue(m_VehicleDescription, value, NameOf(VehicleDescription))
            End Set
        End Property

        Public Property VIN As String
            Get
                Return m_VIN
            End Get
            Set(value As String)
                SetFieldValue(m_VIN, value, NameOf(VIN))
            End Set
        End Property

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Whitespace-only text counts as blank. A VIN of "  " is therefore written as no VIN
        ''' element at all, and it comes back from OnSerializedMethod as String.Empty.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_VehicleDescription) Then m_VehicleDescription = Nothing
            If String.IsNullOrWhiteSpace(m_VIN) Then m_VIN = Nothing

        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_VehicleDescription Is Nothing Then m_VehicleDescription = String.Empty
            If m_VIN Is Nothing Then m_VIN = String.Empty

        End Sub

        ''' <summary>
        ''' Needed because deserialization skips the String.Empty initializers, so a missing element
        ''' would otherwise leave its field Nothing.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_VehicleDescription Is Nothing Then m_VehicleDescription = String.Empty
            If m_VIN Is Nothing Then m_VIN = String.Empty

        End Sub

#End Region

    End Class
End Namespace
