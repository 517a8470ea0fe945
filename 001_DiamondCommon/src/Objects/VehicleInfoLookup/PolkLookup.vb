' Holds one vehicle lookup record, mapped to a database table by the DataTable/DataField
' attributes and to a serializable data contract by the DataMember attributes. Each property
' setter passes its new value to the inherited SetFieldValue along with the property name, while
' getters read the backing fields directly. Two shared ConvertToGeneric overloads copy one record,
' or a whole collection, into VehicleInfoLookupResults objects. Three serialization callbacks keep
' the text fields non-Nothing in normal use: blank values become Nothing just before writing so
' they are left out, and Nothing becomes an empty string again after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.VehicleInfoLookup
    ''' <summary>
    ''' The DataTable attribute names the table and its key column, polklookup_id, which is the same
    ''' column that PolkLookupId's DataField points to.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")>
    <DataTable("Connection_Company", "PolkLookup", "", "polklookup_id")>
    Public Class PolkLookup
        Inherits InsObject


#Region " Class Members "

        ''' <summary>
        ''' This field has no initializer, so it is Nothing on a new instance until the getter first
        ''' runs or a value is set.
        ''' </summary>
        <DataField("polklookup_id"), DataMember(Name:="PolkLookupId", EmitDefaultValue:=False)> Private m_PolkLookupId As IdValue
        Public Property PolkLookupId As IdValue
            Get
                ' Creating the IdValue on first read means callers, ConvertToGeneric included, can
                ' dereference PolkLookupId.Id without checking for Nothing.
                If m_PolkLookupId Is Nothing Then m_PolkLookupId = New IdValue
                Return m_PolkLookupId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_PolkLookupId, value, "PolkLookupId", True)
            End Set
        End Property

        ''' <summary>
        ''' Every string backing field starts as String.Empty, and the serialization callbacks below
        ''' restore that state, so the getters return an empty string rather than Nothing except
        ''' while an object is being written.
        ''' </summary>
        <DataField("type"), DataMember(Name:="Type", EmitDefaultValue:=False)> Private m_Type As String = String.Empty
        Public Property Type As String
            Get
                Return m_Type
            End Get
            Set (ByVal value As String)
                SetFieldValue(m_Type, value, "Type", True)
            End Set
        End Property

        <DataField("make"), DataMember(Name:="Make", EmitDefaultValue:=False)> Private m_Make As String = String.Empty
        Public Property Make As String
            Get
                Return m_Make
            End Get
            Set (ByVal value As String)
                SetFieldValue(m_Make, value, "Make", True)
            End Set
        End Property

        ''' <summary>
        ''' Year is an Integer, so an unset value is 0; with EmitDefaultValue False a Year of 0 is
        ''' left out of the serialized output, and no callback below touches this field.
        ''' </summary>
        <DataField("year"), DataMember(Name:="Year", EmitDefaultValue:=False)> Private m_Year As Integer
        Public Property Year As Integer
            Get
                Return m_Year
            End Get
            Set (ByVal value As Integer)
                SetFieldValue(m_Year, value, "Year", True)
            End Set
        End Property

        <DataField("vin"), DataMember(Name:="Vin", EmitDefaultValue:=False)> Private m_Vin As String = String.Empty
        Public Property Vin As String
            Get
                Return m_Vin
            End Get
            Set (ByVal value As String)
                SetFieldValue(m_Vin, value, "Vin", True)
            End Set
        End Property

        <DataField("vin_pattern_indicator"), DataMember(Name:="VinPatternIndicator", EmitDefaultValue:=False)> Private m_VinPatternIndicator As String = String.Empty
        Public Property VinPatternIndicator As String
            Get
                Return m_VinPatternIndicator
            End Get
            Set (ByVal value As String)
                SetFieldValue(m_VinPatternIndicator, value, "VinPatternIndicator", True)
            End Set
        End Property

        <DataField("vin_pattern"), DataMember(Name:="VinPattern", EmitDefaultValue:=False)> Private m_VinPattern As String = String.Empty
        Public Property VinPattern As String
            Get
                Return m_VinPattern
            End Get
            Set (ByVal value As String)
                SetFieldValue(m_VinPattern, value, "VinPattern", True)
            End Set
        End Property

        <DataField("bypass_code"), DataMember(Name:="BypassCode", EmitDefaultValue:=False)> Private m_BypassCode As String = String.Empty
        Public Property BypassCode As String
            Get
                Return m_BypassCode
            End Get
            Set (ByVal value As String)
                SetFieldValue(m_BypassCode, value, "BypassCode", True)
            End Set
        End Property

        <DataField("encoded_data"), DataMember(Name:="EncodedData", EmitDefaultValue:=False)> Private m_EncodedData As String = String.Empty
        Public Property EncodedData As String
            Get
                Return m_EncodedData
            End Get
            Set (ByVal value As String)
                SetFieldValue(m_EncodedData, value, "EncodedData", True)
            End Set
        End Property

        <DataField("insurance_identification_number"), DataMember(Name:="InsuranceIdentificationNumber", EmitDefaultValue:=False)> Private m_InsuranceIdentificationNumber As String = String.Empty
        Public Property InsuranceIdentificationNumber As String
            Get
                Return m_InsuranceIdentificationNumber
            End Get
            Set (ByVal value As String)
                SetFieldValue(m_InsuranceIdentificationNumber, value, "InsuranceIdentificationNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' ConvertToGeneric copies this value into VehicleSeriesRatingInsuranceSymbol, not into a
        ''' property with the same name.
        ''' </summary>
        <DataField("vsr_insurance_symbol"), DataMember(Name:="VSRInsuranceSymbol", EmitDefaultValue:=False)> Private m_VSRInsuranceSymbol As String = String.Empty
        Public Property VSRInsuranceSymbol As String
            Get
                Return m_VSRInsuranceSymbol
            End Get
            Set (ByVal value As String)
                SetFieldValue(m_VSRInsuranceSymbol, value, "VSRInsuranceSymbol", True)
            End Set
        End Property

        <DataField("unadj_insurance_symbol"), DataMember(Name:="UnadjustedInsuranceSymbol", EmitDefaultValue:=False)> Private m_UnadjustedInsuranceSymbol As String = String.Empty
        Public Property UnadjustedInsuranceSymbol As String
            Get
                Return m_UnadjustedInsuranceSymbol
            End Get
            Set (ByVal value As String)
                SetFieldValue(m_UnadjustedInsuranceSymbol, value, "UnadjustedInsuranceSymbol", True)
            End Set
        End Property

        <DataField("vis_return_code"), DataMember(Name:="VisReturnCode", EmitDefaultValue:=False)> Private m_VisReturnCode As String = String.Empty
        Public Property VisReturnCode As String
            Get
                Return m_VisReturnCode
            End Get
            Set (ByVal value As String)
                SetFieldValue(m_VisReturnCode, value, "VisReturnCode", True)
            End Set
        End Property

        <DataField("trade_name"), DataMember(Name:="TradeName", EmitDefaultValue:=False)> Private m_TradeName As String = String.Empty
        Public Property TradeName As String
            Get
                Return m_TradeName
            End Get
            Set (ByVal value As String)
                SetFieldValue(m_TradeName, value, "TradeName", True)
            End Set
        End Property

        <DataField("series_name"), DataMember(Name:="SeriesName", EmitDefaultValue:=False)> Private m_SeriesName As String = String.Empty
        Public Property SeriesName As String
            Get
                Return m_SeriesName
            End Get
            Set (ByVal value As String)
                SetFieldValue(m_SeriesName, value, "SeriesName", True)
            End Set
        End Property

#End Region

#Region "Conversion Logic"

        ''' <summary>
        ''' Appends one new VehicleInfoLookupResults per source item, in source order, to whatever
        ''' destination already holds; destination is never cleared or reassigned despite being
        ''' ByRef. An empty source leaves destination unchanged, while a Nothing source or
        ''' destination throws a NullReferenceException at the loop or at Add. For example, two
        ''' source records added to a destination holding three items leave it with five.
        ''' </summary>
        Public Shared Sub ConvertToGeneric(source As InsCollection(Of PolkLookup), ByRef destination As InsCollection(Of VehicleInfoLookupResults))
            For Each oPolkLookup As PolkLookup In source
                ' A fresh result object is created for each record so that the items added to
                ' destination never share state.
                Dim vehicleInfoLookupResults As New VehicleInfoLookupResults
                ConvertToGeneric(oPolkLookup, vehicleInfoLookupResults)
                destination.Add(vehicleInfoLookupResults)
            Next
        End Sub

        ''' <summary>
        ''' Overwrites the listed fields of an existing destination, which must not be Nothing;
        ''' destination is never reassigned, so the caller's reference stays the same. Fields of
        ''' VehicleInfoLookupResults that are not set here keep their earlier values.
        ''' </summary>
        Public Shared Sub ConvertToGeneric(source As PolkLookup, ByRef destination As VehicleInfoLookupResults)
            ' Going through the PolkLookupId property instead of the field means a record with no
            ' id yields the Id of a freshly created IdValue rather than throwing.
            destination.Id = source.PolkLookupId.Id
            ' The type id is a fixed value of 4 for every converted record, whatever the source
            ' contains.
            destination.VehicleInfoLookupTypeId = 4
            destination.BypassCode = source.BypassCode
            destination.EncodedData = source.EncodedData
            destination.InsuranceIdentificationNumber = source.InsuranceIdentificationNumber
            destination.Make = source.Make
            destination.SeriesName = source.SeriesName
            destination.TradeName = source.TradeName
            destination.Type = source.Type
            destination.UnadjustedInsuranceSymbol = source.UnadjustedInsuranceSymbol
            destination.Vin = source.Vin
            destination.VinPatternIndicator = source.VinPatternIndicator
            destination.VisReturnCode = source.VisReturnCode
            destination.VehicleSeriesRatingInsuranceSymbol = source.VSRInsuranceSymbol
            destination.Year = source.Year
        End Sub

#End Region

#Region " Base Methods "

        ''' <summary>
        ''' Runs just before the object is written. Any string that is Nothing, empty or only
        ''' whitespace is set to Nothing so that EmitDefaultValue False leaves it out. For example,
        ''' a Make of three spaces becomes Nothing here, so no Make element is written. This changes
        ''' the object itself: after OnSerializedMethod runs, that Make reads as an empty string,
        ''' not the original spaces.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Type) Then m_Type = Nothing

            If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing

            If String.IsNullOrWhiteSpace(m_Vin) Then m_Vin = Nothing

            If String.IsNullOrWhiteSpace(m_VinPatternIndicator) Then m_VinPatternIndicator = Nothing

            If String.IsNullOrWhiteSpace(m_VinPattern) Then m_VinPattern = Nothing

            If String.IsNullOrWhiteSpace(m_BypassCode) Then m_BypassCode = Nothing

            If String.IsNullOrWhiteSpace(m_EncodedData) Then m_EncodedData = Nothing

            If String.IsNullOrWhiteSpace(m_InsuranceIdentificationNumber) Then m_InsuranceIdentificationNumber = Nothing

            If String.IsNullOrWhiteSpace(m_VSRInsuranceSymbol) Then m_VSRInsuranceSymbol = Nothing

            If String.IsNullOrWhiteSpace(m_UnadjustedInsuranceSymbol) Then m_UnadjustedInsuranceSymbol = Nothing

            If String.IsNullOrWhiteSpace(m_VisReturnCode) Then m_VisReturnCode = Nothing

            If String.IsNullOrWhiteSpace(m_TradeName) Then m_TradeName = Nothing

            If String.IsNullOrWhiteSpace(m_SeriesName) Then m_SeriesName = Nothing

        End Sub

        ''' <summary>
        ''' Runs after the object is written and reverses the Nothing values set by
        ''' OnSerializingMethod, so getters return String.Empty again. The two callbacks must stay
        ''' paired; a field nulled in one but not restored here would stay Nothing after
        ''' serialization.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Type Is Nothing Then m_Type = String.Empty

            If m_Make Is Nothing Then m_Make = String.Empty

            If m_Vin Is Nothing Then m_Vin = String.Empty

            If m_VinPatternIndicator Is Nothing Then m_VinPatternIndicator = String.Empty

            If m_VinPattern Is Nothing Then m_VinPattern = String.Empty

            If m_BypassCode Is Nothing Then m_BypassCode = String.Empty

            If m_EncodedData Is Nothing Then m_EncodedData = String.Empty

            If m_InsuranceIdentificationNumber Is Nothing Then m_InsuranceIdentificationNumber = String.Empty

            If m_VSRInsuranceSymbol Is Nothing Then m_VSRInsuranceSymbol = String.Empty

            If m_UnadjustedInsuranceSymbol Is Nothing Then m_UnadjustedInsuranceSymbol = String.Empty

            If m_VisReturnCode Is Nothing Then m_VisReturnCode = String.Empty

            If m_TradeName Is Nothing Then m_TradeName = String.Empty

            If m_SeriesName Is Nothing Then m_SeriesName = String.Empty

        End Sub

        ''' <summary>
        ''' On deserialization the data contract serializer does not run the field initializers, so
        ''' any member left out of the input, such as a blank string skipped when it was written,
        ''' arrives as Nothing. This resets each such field to String.Empty, restoring the same
        ''' non-Nothing rule that new instances have.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Type Is Nothing Then m_Type = String.Empty

            If m_Make Is Nothing Then m_Make = String.Empty

            If m_Vin Is Nothing Then m_Vin = String.Empty

            If m_VinPatternIndicator Is Nothing Then m_VinPatternIndicator = String.Empty

            If m_VinPattern Is Nothing Then m_VinPattern = String.Empty

            If m_BypassCode Is Nothing Then m_BypassCode = String.Empty

            If m_EncodedData Is Nothing Then m_EncodedData = String.Empty

            If m_InsuranceIdentificationNumber Is Nothing Then m_InsuranceIdentificationNumber = String.Empty

            If m_VSRInsuranceSymbol Is Nothing Then m_VSRInsuranceSymbol = String.Empty

            If m_UnadjustedInsuranceSymbol Is Nothing Then m_UnadjustedInsuranceSymbol = String.Empty

            If m_VisReturnCode Is Nothing Then m_VisReturnCode = String.Empty

            If m_TradeName Is Nothing Then m_TradeName = String.Empty

            If m_SeriesName Is Nothing Then m_SeriesName = String.Empty

        End Sub

#End Region

    End Class
End Namespace
