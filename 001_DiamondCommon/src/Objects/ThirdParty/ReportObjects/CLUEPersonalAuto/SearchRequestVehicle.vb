' Carries the vehicle part of a CLUE personal auto search request as four data-contract string
' fields on InsObject: a vehicle number description, VIN, year and make. Year is kept as a string
' like the others. Setters hand each change to the inherited SetFieldValue with the matching
' member name. Serialization callbacks drop blank or whitespace fields from the written output by
' setting them to Nothing first, then restore String.Empty after writing and after reading.
#Region " Imports "
Imports System
Imports System.Runtime.Serialization
#End Region

Namespace Objects.ThirdParty.ReportObjects.CLUEPersonalAuto

    <Serializable(),
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class SearchRequestVehicle
        Inherits InsObject

#Region " Private Variables "

        ''' <summary>
        ''' All four fields are strings that start at String.Empty; because of
        ''' EmitDefaultValue:=False, any field left as Nothing at write time produces no element.
        ''' </summary>
        <DataMember(name:="VehicleNumDscr", EmitDefaultValue:=False)> Private m_VehicleNumDscr As String = String.Empty
        <DataMember(name:="VIN", EmitDefaultValue:=False)> Private m_VIN As String = String.Empty
        <DataMember(name:="Year", EmitDefaultValue:=False)> Private m_Year As String = String.Empty
        <DataMember(name:="Make", EmitDefaultValue:=False)> Private m_Make As String = String.Empty

#End Region

#Region " Properties "

        Public Property VehicleNumDscr() As String
            Get
                Return m_VehicleNumDscr
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_VehicleNumDscr, value, "VehicleNumDscr", True)
            End Set
        End Property

        Public Property VIN() As String
            Get
                Return m_VIN
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_VIN, value, "VIN", True)
            End Set
        End Property

        Public Property Year() As String
            Get
                Return m_Year
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Year, value, "Year", True)
            End Set
        End Property

        Public Property Make() As String
            Get
                Return m_Make
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Make, value, "Make", True)
            End Set
        End Property

#End Region

#Region " Serialization "

#Region " OnSerializing "

        ''' <summary>
        ''' Called before writing; a Make of " " becomes Nothing here and is omitted, while a
        ''' non-blank Make is written unchanged.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_VehicleNumDscr) Then m_VehicleNumDscr = Nothing
            If String.IsNullOrWhiteSpace(m_VIN) Then m_VIN = Nothing
            If String.IsNullOrWhiteSpace(m_Year) Then m_Year = Nothing
            If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing

        End Sub

#End Region

#Region " OnSerialized "

        ''' <summary>
        ''' Puts String.Empty back after writing so the object stays usable, though whitespace-only
        ''' values are now empty.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_VehicleNumDscr Is Nothing Then m_VehicleNumDscr = String.Empty
            If m_VIN Is Nothing Then m_VIN = String.Empty
            If m_Year Is Nothing Then m_Year = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty

        End Sub

#End Region

#Region " OnDeserialized "

        ''' <summary>
        ''' Needed because reading does not run field initializers, so omitted elements leave their
        ''' fields Nothing until this point.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_VehicleNumDscr Is Nothing Then m_VehicleNumDscr = String.Empty
            If m_VIN Is Nothing Then m_VIN = String.Empty
            If m_Year Is Nothing Then m_Year = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty

        End Sub

#End Region

#End Region

    End Class

End Namespace
