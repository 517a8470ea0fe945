' Defines the request and response data for an operation that takes a Vehicle together with
' VehicleInfoLookupResults and returns a Vehicle. The request also carries the policy Image, a
' lookup source, a make/model lookup type, two VIN flags and the searched VIN and year. Around
' serialization the request drops blank SearchedVin and SearchedYear values and restores them as
' String.Empty. As a result, these two strings are not Nothing once a message has been written or
' read.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.VehicleInfoLookup
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Enums.VehicleInfoLookupType
Imports Diamond.Common.Enums.Vin

Namespace VinService.UpdateSelectedVehicleInfoLookupInformation

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        <DataMember(Name:="Vehicle", EmitDefaultValue:=False)>
        Private m_Vehicle As Vehicle

        <DataMember(Name:="VehicleInfoLookupResults", EmitDefaultValue:=False)>
        Private m_VehicleInfoLookupResults As VehicleInfoLookupResults

        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Image

        ''' <summary>
        ''' Always written because EmitDefaultValue is True, and initialized to Generic, so the
        ''' receiver gets an explicit source even when the caller never set one.
        ''' </summary>
        <DataMember(Name:="LookupSource", EmitDefaultValue:=True)>
        Private m_LookupSource As VehicleInfoLookupType = VehicleInfoLookupType.Generic

        ''' <summary>
        ''' Unlike LookupSource, this has no initializer and is dropped from the message while it
        ''' holds the enum's zero value.
        ''' </summary>
        <DataMember(Name:="Type", EmitDefaultValue:=False)>
        Private m_Type As MakeModelLookupType

        ''' <summary>
        ''' Both VIN flags are sent only when True; a receiver reads an omitted flag as False.
        ''' </summary>
        <DataMember(Name:="PreserveVIN", EmitDefaultValue:=False)>
        Private m_PreserveVIN As Boolean

        <DataMember(Name:="AlwaysUpdateVIN", EmitDefaultValue:=False)>
        Private m_AlwaysUpdateVIN As Boolean

        ''' <summary>
        ''' Searched VIN
        ''' </summary>
        <DataMember(Name:="SearchedVin", EmitDefaultValue:=False)>
        Private m_SearchedVin As String

        ''' <summary>
        ''' Searched Year
        ''' </summary>
        <DataMember(Name:="SearchedYear", EmitDefaultValue:=False)>
        Private m_SearchedYear As String


        Public Property Vehicle() As Vehicle
            Get
                Return m_Vehicle
            End Get
            Set(ByVal value As Vehicle)
                m_Vehicle = value
            End Set
        End Property

        Public Property VehicleInfoLookupResults() As VehicleInfoLookupResults
            Get
                Return m_VehicleInfoLookupResults
            End Get
            Set(ByVal value As VehicleInfoLookupResults)
                m_VehicleInfoLookupResults = value
            End Set
        End Property

        Public Property PolicyImage() As Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Image)
                m_PolicyImage = value
            End Set
        End Property

        Public Property LookupSource() As VehicleInfoLookupType
            Get
                Return m_LookupSource
            End Get
            Set(ByVal value As VehicleInfoLookupType)
                m_LookupSource = value
            End Set
        End Property

        Public Property Type() As MakeModelLookupType
            Get
                Return m_Type
            End Get
            Set(ByVal value As MakeModelLookupType)
                m_Type = value
            End Set
        End Property

        Public Property PreserveVIN() As Boolean
            Get
                Return m_PreserveVIN
            End Get
            Set(ByVal value As Boolean)
                m_PreserveVIN = value
            End Set
        End Property

        Public Property AlwaysUpdateVIN() As Boolean
            Get
                Return m_AlwaysUpdateVIN
            End Get
            Set(ByVal value As Boolean)
                m_AlwaysUpdateVIN = value
            End Set
        End Property

        Public Property SearchedVin() As String
            Get
                Return m_SearchedVin
            End Get
            Set(ByVal value As String)
                m_SearchedVin = value
            End Set
        End Property

        Public Property SearchedYear() As String
            Get
                Return m_SearchedYear
            End Get
            Set(ByVal value As String)
                m_SearchedYear = value
            End Set
        End Property

        ''' <summary>
        ''' Before writing, blank SearchedVin and SearchedYear values become Nothing so
        ''' EmitDefaultValue False leaves them out. Example: a SearchedYear of "" sends no
        ''' SearchedYear element.
        ''' </summary>
        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_SearchedVin) Then
                m_SearchedVin = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_SearchedYear) Then
                m_SearchedYear = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Puts String.Empty back after writing; a value that was only spaces does not get its
        ''' spaces back.
        ''' </summary>
        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_SearchedVin Is Nothing Then
                m_SearchedVin = String.Empty
            End If

            If m_SearchedYear Is Nothing Then
                m_SearchedYear = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Values missing from the incoming message become String.Empty, so callers can compare or
        ''' trim them without a null check.
        ''' </summary>
        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_SearchedVin Is Nothing Then
                m_SearchedVin = String.Empty
            End If

            If m_SearchedYear Is Nothing Then
                m_SearchedYear = String.Empty
            End If
        End Sub

    End Class

    ''' <summary>
    ''' Registers VehicleInfoLookupResults as a known type so the serializer can accept instances of
    ''' it within the payload.
    ''' </summary>
    <DataContract(), KnownType(GetType(VehicleInfoLookupResults))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Vehicle", EmitDefaultValue:=False)>
        Private m_Vehicle As Vehicle

        ''' <summary>
        ''' The Vehicle has no lazy creation; it stays Nothing, and is omitted from the message,
        ''' until it is set.
        ''' </summary>
        Public Property Vehicle() As Vehicle
            Get
                Return m_Vehicle
            End Get
            Set(ByVal value As Vehicle)
                m_Vehicle = value
            End Set
        End Property

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

End Namespace
