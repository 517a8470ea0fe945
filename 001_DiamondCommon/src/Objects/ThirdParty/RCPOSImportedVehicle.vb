' Holds one imported vehicle record as a serializable object whose stored fields carry DataField
' names and whose setters all route through the inherited SetFieldValue with the property name.
' Read-only properties such as YearMakeModelVin, PolicyIndicator and RegisteredOwnerDisplayName
' work out display text from those fields on every read and store nothing. Score reasons hang off
' the vehicle as a lazily created collection, reachable both as a property and through the
' overridden Children registry. The three serialization callbacks work as a set: OnSerializing
' turns blank strings into Nothing so they are left out of the payload, OnSerialized puts
' String.Empty back once writing ends, and OnDeserialized does the same for strings an incoming
' payload left out.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    <DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0"), DataLoader("Connection_Company", "RCPOSImportedVehicle"), DataTable("Connection_Company", "RCPOSImportedVehicle", "rcposimportedvehicle_id", "isotransmission_id", "rcposimportedvehicle_id")>
    <KnownType(GetType(RCPOSScoreReason))>
    <Serializable>
    Partial Public Class RCPOSImportedVehicle
        Inherits InsObject

#Region "Properties"

        ''' <summary>
        ''' Stays Nothing until the getter first runs; with EmitDefaultValue False a Nothing value
        ''' is left out of the data contract payload, and after deserialization it stays Nothing
        ''' until read through the property.
        ''' </summary>
        <DataField("isotransmission_id")>
        <DataMember(Name:="ISOTransmissionId", EmitDefaultValue:=False)>
        Protected m_ISOTransmissionId As IdValue

        ''' <summary>
        ''' Gets or sets the ISO Transmission Id.
        ''' </summary>
        Public Property ISOTransmissionId As IdValue
            Get
                ' Creates an empty IdValue on first read so callers never get Nothing, which means
                ' a read changes the field and a later serialization will write that empty id.
                If m_ISOTransmissionId Is Nothing Then
                    m_ISOTransmissionId = New IdValue
                End If

                Return m_ISOTransmissionId
            End Get
            Set(value As IdValue)
                ' Like every stored property here, the setter passes True as the last
                ' SetFieldValue argument; only the score reason collection setter passes False.
                SetFieldValue(Of IdValue)(m_ISOTransmissionId, value, "ISOTransmissionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Plain Integer id that is 0 until assigned, and with EmitDefaultValue False a 0 is not
        ''' written to the data contract payload.
        ''' </summary>
        <DataField("rcposimportedvehicle_id")>
        <DataMember(Name:="RCPOSImportedVehicleId", EmitDefaultValue:=False)>
        Protected m_RCPOSImportedVehicleId As Integer

        ''' <summary>
        ''' Gets or sets the RCPOS Imported Vehicle Id.
        ''' </summary>
        Public Property RCPOSImportedVehicleId As Integer
            Get
                Return m_RCPOSImportedVehicleId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_RCPOSImportedVehicleId, value, "RCPOSImportedVehicleId", True)
            End Set
        End Property

        ''' <summary>
        ''' Feeds PolicyIndicator, where the default 0 counts as below 500.
        ''' </summary>
        <DataField("vehicle_number")>
        <DataMember(Name:="VehicleNumber", EmitDefaultValue:=False)>
        Protected m_VehicleNumber As Short

        ''' <summary>
        ''' Gets or sets the vehicle number
        ''' </summary>
        Public Property VehicleNumber As Short
            Get
                Return m_VehicleNumber
            End Get
            Set(value As Short)
                SetFieldValue(Of Short)(m_VehicleNumber, value, "VehicleNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Read by YearMakeModelVin, where 0 means no year and is left out of the text.
        ''' </summary>
        <DataField("year")>
        <DataMember(Name:="Year", EmitDefaultValue:=False)>
        Protected m_Year As Short

        ''' <summary>
        ''' Gets or sets the 4 digit year.
        ''' </summary>
        Public Property Year As Short
            Get
                Return m_Year
            End Get
            Set(value As Short)
                SetFieldValue(Of Short)(m_Year, value, "Year", True)
            End Set
        End Property

        ''' <summary>
        ''' String fields start as String.Empty, and the serialization callbacks below swap blank
        ''' values to Nothing and back, so any string field added here must join all three callback
        ''' lists.
        ''' </summary>
        <DataField("make")>
        <DataMember(Name:="Make", EmitDefaultValue:=False)>
        Protected m_Make As String = String.Empty

        ''' <summary>
        ''' Gets or sets the make.
        ''' </summary>
        Public Property Make As String
            Get
                Return m_Make
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Make, value, "Make", True)
            End Set
        End Property

        <DataField("model")>
        <DataMember(Name:="Model", EmitDefaultValue:=False)>
        Protected m_Model As String = String.Empty

        ''' <summary>
        ''' Gets or sets the model.
        ''' </summary>
        Public Property Model As String
            Get
                Return m_Model
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Model, value, "Model", True)
            End Set
        End Property

        <DataField("vin")>
        <DataMember(Name:="VIN", EmitDefaultValue:=False)>
        Protected m_VIN As String = String.Empty

        ''' <summary>
        ''' Gets or sets the VIN.
        ''' </summary>
        Public Property VIN As String
            Get
                Return m_VIN
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_VIN, value, "VIN", True)
            End Set
        End Property

        <DataField("registration_state_code")>
        <DataMember(Name:="RegistrationStateCode", EmitDefaultValue:=False)>
        Protected m_RegistrationStateCode As String = String.Empty

        ''' <summary>
        ''' Gets or sets the registration state code.
        ''' </summary>
        Public Property RegistrationStateCode As String
            Get
                Return m_RegistrationStateCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_RegistrationStateCode, value, "RegistrationStateCode", True)
            End Set
        End Property

        <DataField("registered_owner_first_name")>
        <DataMember(Name:="RegisteredOwnerFirstName", EmitDefaultValue:=False)>
        Protected m_RegisteredOwnerFirstName As String = String.Empty

        ''' <summary>
        ''' Gets or sets the registered owner first name.
        ''' </summary>
        Public Property RegisteredOwnerFirstName As String
            Get
                Return m_RegisteredOwnerFirstName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_RegisteredOwnerFirstName, value, "RegisteredOwnerFirstName", True)
            End Set
        End Property

        <DataField("registered_owner_middle_name")>
        <DataMember(Name:="RegisteredOwnerMiddleName", EmitDefaultValue:=False)>
        Protected m_RegisteredOwnerMiddleName As String = String.Empty

        ''' <summary>
        ''' Gets or sets the registered owner middle name.
        ''' </summary>
        Public Property RegisteredOwnerMiddleName As String
            Get
                Return m_RegisteredOwnerMiddleName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_RegisteredOwnerMiddleName, value, "RegisteredOwnerMiddleName", True)
            End Set
        End Property

        <DataField("registered_owner_last_name")>
        <DataMember(Name:="RegisteredOwnerLastName", EmitDefaultValue:=False)>
        Protected m_RegisteredOwnerLastName As String = String.Empty

        ''' <summary>
        ''' Gets or sets the registered owner last name.
        ''' </summary>
        Public Property RegisteredOwnerLastName As String
            Get
                Return m_RegisteredOwnerLastName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_RegisteredOwnerLastName, value, "RegisteredOwnerLastName", True)
            End Set
        End Property

        ''' <summary>
        ''' Private, unlike most fields here, so derived classes reach it only through the property.
        ''' </summary>
        <DataField("rcposvehicletype_id")>
        <DataMember(Name:="RCPOSVehicleTypeId", EmitDefaultValue:=False)>
        Private m_RCPOSVehicleTypeId As Integer

        ''' <summary>
        ''' Gets or sets the rcposvehicletype Id
        ''' </summary>
        Public Property RCPOSVehicleTypeId As Integer
            Get
                Return m_RCPOSVehicleTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_RCPOSVehicleTypeId, value, "RCPOSVehicleTypeId", True)
            End Set
        End Property

        <DataField("title_holder_name")>
        <DataMember(Name:="TitleHolderName", EmitDefaultValue:=False)>
        Protected m_TitleHolderName As String = String.Empty

        ''' <summary>
        ''' Gets or sets the title holder name
        ''' </summary>
        Public Property TitleHolderName As String
            Get
                Return m_TitleHolderName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_TitleHolderName, value, "TitleHolderName", True)
            End Set
        End Property

        <DataField("branded_indicator")>
        <DataMember(Name:="BrandedIndicator", EmitDefaultValue:=False)>
        Private m_BrandedIndicator As Boolean

        ''' <summary>
        ''' Gets or sets the brand indicator
        ''' </summary>
        Public Property BrandedIndicator As Boolean
            Get
                Return m_BrandedIndicator
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_BrandedIndicator, value, "BrandedIndicator", True)
            End Set
        End Property

        <DataField("rcposimportedstatustype_id")>
        <DataMember(Name:="RCPOSImportedStatusTypeId", EmitDefaultValue:=False)>
        Private m_RCPOSImportedStatusTypeId As Integer

        ''' <summary>
        ''' Gets or sets the rcposimportedstatustype Id
        ''' </summary>
        Public Property RCPOSImportedStatusTypeId As Integer
            Get
                Return m_RCPOSImportedStatusTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_RCPOSImportedStatusTypeId, value, "RCPOSImportedStatusTypeId", True)
            End Set
        End Property

        <DataField("remarks")>
        <DataMember(Name:="Remarks", EmitDefaultValue:=False)>
        Protected m_Remarks As String = String.Empty

        ''' <summary>
        ''' Gets or sets the remarks.
        ''' </summary>
        Public Property Remarks As String
            Get
                Return m_Remarks
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Remarks, value, "Remarks", True)
            End Set
        End Property

        ''' <summary>
        ''' Defaults to 1/1/1800 rather than DateTime's zero value, so EmitDefaultValue False does
        ''' not suppress it; the data contract serializer skips this initializer, so a payload
        ''' lacking the member leaves DateTime.MinValue instead.
        ''' </summary>
        <DataField("pcadded_date")>
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As DateTime = #1/1/1800#

        ''' <summary>
        '''  Gets or sets the pc added date
        ''' </summary>
        Public Property PCAddedDate As DateTime
            Get
                Return m_PCAddedDate
            End Get
            Set(value As DateTime)
                SetFieldValue(Of DateTime)(m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The only DataField in this class given a second argument of True; like the other strings
        ''' it is handled by all three serialization callbacks.
        ''' </summary>
        <DataField("vehicletype_dscr", True)>
        <DataMember(Name:="VehicleTypeDescription", EmitDefaultValue:=False)>
        Protected m_VehicleTypeDescription As String = String.Empty

        ''' <summary>
        ''' Gets or sets the dscr from rcposvehicletype object for display
        ''' </summary>
        Public Property VehicleTypeDescription As String
            Get
                Return m_VehicleTypeDescription
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_VehicleTypeDescription, value, "VehicleTypeDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' NonSerialized and not a DataMember, so neither serializer carries it; after
        ''' deserialization it is Nothing and the Children getter rebuilds it on first use.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of RCPOSImportedVehicle)

        ''' <summary>
        ''' Gets the Year, Make, Model, VIN as a combined string.
        ''' </summary>
        Public ReadOnly Property YearMakeModelVin As String
            Get
                ' Each part found is followed by a space and the final Trim drops the last one:
                ' Year 2015, Make "Ford", empty Model and VIN "1X" give "2015 Ford 1X", and with
                ' every part blank the result is String.Empty.
                Dim builder As New Text.StringBuilder

                If Year <> 0 Then
                    builder.Append(Year)
                    builder.Append(" ")
                End If

                ' Make and Model are tested after trimming, so a value of only spaces is skipped,
                ' but a value that passes is appended untrimmed.
                If SafeValue(Make).Trim <> "" Then
                    builder.Append(Make)
                    builder.Append(" ")
                End If

                If SafeValue(Model).Trim <> "" Then
                    builder.Append(Model)
                    builder.Append(" ")
                End If

                ' VIN is appended without a test; an empty or Nothing VIN adds nothing, and the
                ' space left by the part before it is removed by the Trim below.
                builder.Append(VIN)

                Return builder.ToString.Trim
            End Get
        End Property

        ''' <summary>
        ''' Gets whether the vehicle is part of the policy (indicated by a vehicle number less than 500).
        ''' </summary>
        Public ReadOnly Property PolicyIndicator As String
            Get
                ' Compares the raw field: 499 gives "Y", 500 gives "N", and the default 0 or any
                ' negative number also gives "Y".
                If m_VehicleNumber < 500 Then
                    Return "Y"
                Else
                    Return "N"
                End If
            End Get
        End Property

        ''' <summary>
        ''' Gets the number of total score reasons.
        ''' </summary>
        Public ReadOnly Property NumberOfScoreReasons As Integer
            Get
                ' Reads the backing field instead of the property, so asking for the count does
                ' not create an empty collection.
                Return SafeCount(Of RCPOSScoreReason)(m_RCPOSScoreReason)
            End Get
        End Property

        ''' <summary>
        ''' Gets the registered owner display name.
        ''' </summary>
        Public ReadOnly Property RegisteredOwnerDisplayName As String
            Get
                ' Same pattern as YearMakeModelVin, with first and middle names added only when
                ' they trim to non-empty and the last name always added: first "J", blank middle
                ' and last "Q" give "J Q", and a blank last name leaves no trailing space after
                ' the Trim.
                Dim name As New Text.StringBuilder

                If SafeValue(RegisteredOwnerFirstName).Trim <> "" Then
                    name.Append(RegisteredOwnerFirstName)
                    name.Append(" ")
                End If

                If SafeValue(RegisteredOwnerMiddleName).Trim <> "" Then
                    name.Append(RegisteredOwnerMiddleName)
                    name.Append(" ")
                End If

                name.Append(RegisteredOwnerLastName)

                Return name.ToString.Trim
            End Get
        End Property

        ''' <summary>
        ''' Has a DataMember but no DataField; the LinkTable attribute on the property names the
        ''' link table, the two id columns and two date columns instead.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RCPOSScoreReason", EmitDefaultValue:=False)>
        Protected m_RCPOSScoreReason As InsCollection(Of RCPOSScoreReason)
        ''' <summary>
        ''' Gets or sets the RCPOS Score Reason
        ''' </summary>
        <LinkTable("RCPOSImportedVehicleRCPOSScoreReasonLink", New String() {"rcposimportedvehicle_id", "rcposscorereason_id"}, New String() {"pcadded_date", "last_modified_date"})>
        Public Property RCPOSScoreReason() As InsCollection(Of RCPOSScoreReason)
            Get
                ' Created on first read, so the Children registry and callers can add items
                ' without a null check.
                If m_RCPOSScoreReason Is Nothing Then
                    m_RCPOSScoreReason = New InsCollection(Of RCPOSScoreReason)()
                End If

                Return m_RCPOSScoreReason
            End Get
            Set(value As InsCollection(Of RCPOSScoreReason))
                ' The only setter in the class that passes False as the last SetFieldValue
                ' argument.
                SetFieldValue(Of InsCollection(Of RCPOSScoreReason))(m_RCPOSScoreReason, value, "RCPOSScoreReason", False)
            End Set
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Builds the registry once and caches it, wrapping the base class Children and adding the
        ''' score reason collection under the name "RCPOSScoreReason" with a getter and setter
        ''' lambda, so generic code can read or replace it without knowing this type.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get

                If m_Children Is Nothing Then
                    m_Children = New Children(Of RCPOSImportedVehicle)(MyBase.Children)
                    ' The getter lambda goes through the property rather than the field, so
                    ' fetching the child through the registry creates the collection if it was
                    ' still Nothing.
                    m_Children.Add(Of InsCollection(Of RCPOSScoreReason))("RCPOSScoreReason", Function(x) x.RCPOSScoreReason, Sub(x, y) x.RCPOSScoreReason = y)
                End If

                Return m_Children
            End Get
        End Property

#Region "Serialization"

#Region "OnSerializing"

        ''' <summary>
        ''' Runs just before the object is written and changes the live instance: each of the ten
        ''' string fields that is Nothing, empty or whitespace only becomes Nothing so
        ''' EmitDefaultValue False leaves it out, since an empty string is not a String's default
        ''' and would be written. A value of only spaces therefore comes back as String.Empty, not
        ''' its original spaces.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Make) Then
                m_Make = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Model) Then
                m_Model = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_VIN) Then
                m_VIN = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_RegistrationStateCode) Then
                m_RegistrationStateCode = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_RegisteredOwnerFirstName) Then
                m_RegisteredOwnerFirstName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_RegisteredOwnerMiddleName) Then
                m_RegisteredOwnerMiddleName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_RegisteredOwnerLastName) Then
                m_RegisteredOwnerLastName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_TitleHolderName) Then
                m_TitleHolderName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Remarks) Then
                m_Remarks = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_VehicleTypeDescription) Then
                m_VehicleTypeDescription = Nothing
            End If
        End Sub

#End Region

#Region "OnSerialized"

        ''' <summary>
        ''' Must touch exactly the ten fields OnSerializing nulls; a field left off would return
        ''' Nothing from its getter once the object has been written.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' This restores the String.Empty the getters hand out once writing ends. "Is Nothing"
            ' is a plain null-reference test; a VB "= Nothing" comparison would
            ' also match empty strings.
            If m_Make Is Nothing Then
                m_Make = String.Empty
            End If

            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If

            If m_VIN Is Nothing Then
                m_VIN = String.Empty
            End If

            If m_RegistrationStateCode Is Nothing Then
                m_RegistrationStateCode = String.Empty
            End If

            If m_RegisteredOwnerFirstName Is Nothing Then
                m_RegisteredOwnerFirstName = String.Empty
            End If

            If m_RegisteredOwnerMiddleName Is Nothing Then
                m_RegisteredOwnerMiddleName = String.Empty
            End If

            If m_RegisteredOwnerLastName Is Nothing Then
                m_RegisteredOwnerLastName = String.Empty
            End If

            If m_TitleHolderName Is Nothing Then
                m_TitleHolderName = String.Empty
            End If

            If m_Remarks Is Nothing Then
                m_Remarks = String.Empty
            End If

            If m_VehicleTypeDescription Is Nothing Then
                m_VehicleTypeDescription = String.Empty
            End If
        End Sub

#End Region

#Region "OnDeserialized"

        ''' <summary>
        ''' Data contract deserialization skips the field initializers, so any of these ten strings
        ''' left out of the payload arrives as Nothing; resetting them to String.Empty gives the
        ''' getters and display properties the same value a new object has.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Make Is Nothing Then
                m_Make = String.Empty
            End If

            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If

            If m_VIN Is Nothing Then
                m_VIN = String.Empty
            End If

            If m_RegistrationStateCode Is Nothing Then
                m_RegistrationStateCode = String.Empty
            End If

            If m_RegisteredOwnerFirstName Is Nothing Then
                m_RegisteredOwnerFirstName = String.Empty
            End If

            If m_RegisteredOwnerMiddleName Is Nothing Then
                m_RegisteredOwnerMiddleName = String.Empty
            End If

            If m_RegisteredOwnerLastName Is Nothing Then
                m_RegisteredOwnerLastName = String.Empty
            End If

            If m_TitleHolderName Is Nothing Then
                m_TitleHolderName = String.Empty
            End If

            If m_Remarks Is Nothing Then
                m_Remarks = String.Empty
            End If

            If m_VehicleTypeDescription Is Nothing Then
                m_VehicleTypeDescription = String.Empty
            End If
        End Sub

#End Region

#End Region

#End Region

    End Class

End Namespace
