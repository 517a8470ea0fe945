' Defines two data-contract objects built on InsObject. CurrentCarrierVR01 holds one vehicle's
' values, and its ToString renders them as a single fixed-width text line that begins with its
' record code. AutoInfoTransmissionVehicleEvent binds its fields through attributes to columns of
' a database table. Both classes send every property setter through the inherited SetFieldValue
' and keep their string fields non-null in memory. Around serialization both run the same three
' hooks. Before writing, blank strings become Nothing so EmitDefaultValue:=False leaves them out,
' and empty dates switch to their nothing state; after writing, and again after reading, those
' fields go back to empty values.
Imports System.Runtime.Serialization
Imports System.Text
Imports System.Xml.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Binary
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    ''' <summary>
    ''' Each instance is one vehicle's row. ToString is the only code here that reads the values
    ''' back out, and it uses every property except VehicleNum.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CurrentCarrierVR01
        Inherits InsObject
        ''' <summary>
        ''' The record code is written first on every line. It has no setter, so it keeps this
        ''' initializer unless a deserialized payload supplies a value. ToString appends it without
        ''' padding, so the column layout assumes exactly four characters. It is not covered by the
        ''' serialization hooks.
        ''' </summary>
        <DataMember(Name:="RecordCode", EmitDefaultValue:=False)> Private m_RecordCode As String = "VR01"
        ''' <summary>
        ''' String fields start as String.Empty rather than Nothing, so a fresh instance has no
        ''' Nothing strings; the serialization hooks put them back in this state after each write or
        ''' read.
        ''' </summary>
        <DataMember(Name:="ContributingCompanyAMBestNumber", EmitDefaultValue:=False)> Private m_ContributingCompanyAMBestNumber As String = String.Empty
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String = String.Empty
        <DataMember(Name:="InsuranceType", EmitDefaultValue:=False)> Private m_InsuranceType As String = String.Empty
        ''' <summary>
        ''' The three InsDateTime fields have no initializer. ToString formats each as yyyyMMdd, and
        ''' the hooks toggle them between their empty and nothing states around serialization.
        ''' </summary>
        <DataMember(Name:="ChangeEffectiveDate", EmitDefaultValue:=False)> Private m_ChangeEffectiveDate As InsDateTime
        <DataMember(Name:="VIN", EmitDefaultValue:=False)> Private m_VIN As String = String.Empty
        <DataMember(Name:="VehicleRegisteredState", EmitDefaultValue:=False)> Private m_VehicleRegisteredState As String = String.Empty
        <DataMember(Name:="VehicleType", EmitDefaultValue:=False)> Private m_VehicleType As String = String.Empty
        <DataMember(Name:="VehicleStatus", EmitDefaultValue:=False)> Private m_VehicleStatus As String = String.Empty
        <DataMember(Name:="VehicleStatusDate", EmitDefaultValue:=False)> Private m_VehicleStatusDate As InsDateTime
        <DataMember(Name:="VehicleCancellationReason", EmitDefaultValue:=False)> Private m_VehicleCancellationReason As String = String.Empty
        <DataMember(Name:="NonCoverageReasonCode", EmitDefaultValue:=False)> Private m_NonCoverageReasonCode As String = String.Empty
        <DataMember(Name:="LicensePlateNumber", EmitDefaultValue:=False)> Private m_LicensePlateNumber As String = String.Empty
        <DataMember(Name:="StateTrackingNumber", EmitDefaultValue:=False)> Private m_StateTrackingNumber As String = String.Empty
        <DataMember(Name:="VehicleAddDate", EmitDefaultValue:=False)> Private m_VehicleAddDate As InsDateTime
        <DataMember(Name:="InsuredRegistrantSequenceNumber", EmitDefaultValue:=False)> Private m_InsuredRegistrantSequenceNumber As String = String.Empty
        <DataMember(Name:="VehicleMileage", EmitDefaultValue:=False)> Private m_VehicleMileage As String = String.Empty
        <DataMember(Name:="ALIRtSActivityCode", EmitDefaultValue:=False)> Private m_ALIRtSActivityCode As String = String.Empty
        <DataMember(Name:="TelematicsIndicator", EmitDefaultValue:=False)> Private m_TelematicsIndicator As String = String.Empty
        <DataMember(Name:="TownshipCode", EmitDefaultValue:=False)> Private m_TownshipCode As String = String.Empty
        <DataMember(Name:="RegistrationPlateType", EmitDefaultValue:=False)> Private m_RegistrationPlateType As String = String.Empty
        <DataMember(Name:="RegistrationPlateColor", EmitDefaultValue:=False)> Private m_RegistrationPlateColor As String = String.Empty
        <DataMember(Name:="RideShareIndicator", EmitDefaultValue:=False)> Private m_RideShareIndicator As String = String.Empty
        <DataMember(Name:="CellphoneNumberCountryCode", EmitDefaultValue:=False)> Private m_CellphoneNumberCountryCode As String = String.Empty
        <DataMember(Name:="CellphoneNumberAreaCode", EmitDefaultValue:=False)> Private m_CellphoneNumberAreaCode As String = String.Empty
        <DataMember(Name:="CellphoneNumber", EmitDefaultValue:=False)> Private m_CellphoneNumber As String = String.Empty
        ''' <summary>
        ''' VehicleNum is serialized but not written by ToString. As an Integer it is outside the
        ''' hooks, and with EmitDefaultValue:=False a value of 0 is left out of the payload and
        ''' reads back as 0.
        ''' </summary>
        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> Private m_VehicleNum As Integer

        ''' <summary>
        ''' Builds the line by appending fixed-width slots in order, so every field's position
        ''' depends on the widths of all slots before it. Each value is trimmed, cut to its width
        ''' with Left, then padded. Text fields pad right with spaces; the AM Best number, mileage
        ''' and phone parts pad left with zeros. With a four-character code and eight-character
        ''' dates, the line is 999 characters plus CR LF, 1001 in all.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim str As StringBuilder = New StringBuilder
            str.Append(RecordCode) 'VR01
            ' Trimming before Left means surrounding spaces don't use up width. Example: " 123 "
            ' becomes "123" then "00123", while "1234567" is cut to "12345", keeping the leftmost
            ' digits.
            str.Append(Left(ContributingCompanyAMBestNumber.SafeValue.Trim, 5).PadLeft(5, "0"c))
            ' Left-aligned text: "AB123" becomes AB123 followed by 15 spaces to fill 20 columns,
            ' and anything past 20 characters is dropped.
            str.Append(Left(PolicyNumber.SafeValue.Trim, 20).PadRight(20, " "c))
            str.Append(Left(InsuranceType.SafeValue.Trim, 2).PadRight(2, " "c))
            ' Dates take eight columns as yyyyMMdd, and a date that formats as 18000101 is written
            ' as eight zeros instead. The same rule is repeated for VehicleStatusDate and
            ' VehicleAddDate, so change all three together.
            str.Append(Replace(ChangeEffectiveDate.ToString("yyyyMMdd"), "18000101", "00000000"))
            str.Append(Left(VIN.SafeValue.Trim, 25).PadRight(25, " "c))
            str.Append(Left(VehicleRegisteredState.SafeValue.Trim, 2).PadRight(2, " "c))
            str.Append(Left(VehicleType.SafeValue.Trim, 2).PadRight(2, " "c))
            ' Single-column slot: only the first character left after trimming is kept, and an
            ' empty value becomes one space.
            str.Append(Left(VehicleStatus.SafeValue.Trim, 1).PadRight(1, " "c))
            str.Append(Replace(VehicleStatusDate.ToString("yyyyMMdd"), "18000101", "00000000"))
            str.Append(Left(VehicleCancellationReason.SafeValue.Trim, 4).PadRight(4, " "c))
            str.Append(Left(NonCoverageReasonCode.SafeValue.Trim, 3).PadRight(3, " "c))
            str.Append(Left(LicensePlateNumber.SafeValue.Trim, 10).PadRight(10, " "c))
            str.Append(Left(StateTrackingNumber.SafeValue.Trim, 30).PadRight(30, " "c))
            ' Ten blank filler columns sit between the state tracking number and the vehicle add
            ' date; resizing them shifts every later field.
            str.Append(Space(10))
            str.Append(Replace(VehicleAddDate.ToString("yyyyMMdd"), "18000101", "00000000"))
            str.Append(Left(InsuredRegistrantSequenceNumber.SafeValue.Trim, 3).PadRight(3, " "c))
            ' Mileage is stored as a string and right-aligned with zeros, so "4500" becomes
            ' "004500". Because Left truncates first, "1234567" becomes "123456", not the low six
            ' digits.
            str.Append(Left(VehicleMileage.SafeValue.Trim, 6).PadLeft(6, "0"c))
            str.Append(Left(ALIRtSActivityCode.SafeValue.Trim, 3).PadRight(3, " "c))
            str.Append(Left(TelematicsIndicator.SafeValue.Trim, 1).PadRight(1, " "c))
            str.Append(Left(TownshipCode.SafeValue.Trim, 3).PadRight(3, " "c))
            str.Append(Left(RegistrationPlateType.SafeValue.Trim, 3).PadRight(3, " "c))
            str.Append(Left(RegistrationPlateColor.SafeValue.Trim, 1).PadRight(1, " "c))
            str.Append(Left(RideShareIndicator.SafeValue.Trim, 1).PadRight(1, " "c))
            ' Ninety-nine blank filler columns come before the cellphone parts; like the earlier
            ' filler, their width fixes where the phone fields start.
            str.Append(Space(99))
            ' The phone parts are zero-filled from the left into 3, 3 and 7 columns, so an empty
            ' part is written as all zeros; for example, an empty area code becomes 000.
            str.Append(Left(CellphoneNumberCountryCode.SafeValue.Trim, 3).PadLeft(3, "0"c))
            str.Append(Left(CellphoneNumberAreaCode.SafeValue.Trim, 3).PadLeft(3, "0"c))
            str.Append(Left(CellphoneNumber.SafeValue.Trim, 7).PadLeft(7, "0"c))
            ' A 724-column blank tail plus CR LF ends the line, so each call returns a terminated
            ' line and several results can be joined without adding a separator.
            str.Append(Space(724) & vbCrLf)
            Return str.ToString
        End Function

        ''' <summary>
        ''' Exposes the fixed record code; being read-only, callers cannot change the first
        ''' characters of the ToString output.
        ''' </summary>
        ReadOnly Property RecordCode As String
            Get
                Return m_RecordCode
            End Get
        End Property

        Property ContributingCompanyAMBestNumber As String
            Get
                Return m_ContributingCompanyAMBestNumber
            End Get
            Set(value As String)
                ' Every setter in this class passes the backing field, the new value, the property
                ' name and True to the inherited SetFieldValue instead of assigning directly; new
                ' properties should make the same call so they act like the existing ones. The
                ' name is a string literal here, so renaming a property means updating it by hand.
                Me.SetFieldValue(m_ContributingCompanyAMBestNumber, value, "ContributingCompanyAMBestNumber", True)
            End Set
        End Property

        Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        Property InsuranceType As String
            Get
                Return m_InsuranceType
            End Get
            Set(value As String)
                Me.SetFieldValue(m_InsuranceType, value, "InsuranceType", True)
            End Set
        End Property

        Property ChangeEffectiveDate As InsDateTime
            Get
                Return m_ChangeEffectiveDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(m_ChangeEffectiveDate, value, "ChangeEffectiveDate", True)
            End Set
        End Property

        Property VIN As String
            Get
                Return m_VIN
            End Get
            Set(value As String)
                Me.SetFieldValue(m_VIN, value, "VIN", True)
            End Set
        End Property

        Property VehicleRegisteredState As String
            Get
                Return m_VehicleRegisteredState
            End Get
            Set(value As String)
                Me.SetFieldValue(m_VehicleRegisteredState, value, "VehicleRegisteredState", True)
            End Set
        End Property

        Property VehicleType As String
            Get
                Return m_VehicleType
            End Get
            Set(value As String)
                Me.SetFieldValue(m_VehicleType, value, "VehicleType", True)
            End Set
        End Property

        Property VehicleStatus As String
            Get
                Return m_VehicleStatus
            End Get
            Set(value As String)
                Me.SetFieldValue(m_VehicleStatus, value, "VehicleStatus", True)
            End Set
        End Property

        Property VehicleStatusDate As InsDateTime
            Get
                Return m_VehicleStatusDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(m_VehicleStatusDate, value, "VehicleStatusDate", True)
            End Set
        End Property

        Property VehicleCancellationReason As String
            Get
                Return m_VehicleCancellationReason
            End Get
            Set(value As String)
                Me.SetFieldValue(m_VehicleCancellationReason, value, "VehicleCancellationReason", True)
            End Set
        End Property

        Property NonCoverageReasonCode As String
            Get
                Return m_NonCoverageReasonCode
            End Get
            Set(value As String)
                Me.SetFieldValue(m_NonCoverageReasonCode, value, "NonCoverageReasonCode", True)
            End Set
        End Property

        Property LicensePlateNumber As String
            Get
                Return m_LicensePlateNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(m_LicensePlateNumber, value, "LicensePlateNumber", True)
            End Set
        End Property

        Property StateTrackingNumber As String
            Get
                Return m_StateTrackingNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(m_StateTrackingNumber, value, "StateTrackingNumber", True)
            End Set
        End Property

        Property VehicleAddDate As InsDateTime
            Get
                Return m_VehicleAddDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(m_VehicleAddDate, value, "VehicleAddDate", True)
            End Set
        End Property

        Property InsuredRegistrantSequenceNumber As String
            Get
                Return m_InsuredRegistrantSequenceNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(m_InsuredRegistrantSequenceNumber, value, "InsuredRegistrantSequenceNumber", True)
            End Set
        End Property

        Property VehicleMileage As String
            Get
                Return m_VehicleMileage
            End Get
            Set(value As String)
                Me.SetFieldValue(m_VehicleMileage, value, "VehicleMileage", True)
            End Set
        End Property

        Property ALIRtSActivityCode As String
            Get
                Return m_ALIRtSActivityCode
            End Get
            Set(value As String)
                Me.SetFieldValue(m_ALIRtSActivityCode, value, "ALIRtSActivityCode", True)
            End Set
        End Property

        Property TelematicsIndicator As String
            Get
                Return m_TelematicsIndicator
            End Get
            Set(value As String)
                Me.SetFieldValue(m_TelematicsIndicator, value, "TelematicsIndicator", True)
            End Set
        End Property

        Property TownshipCode As String
            Get
                Return m_TownshipCode
            End Get
            Set(value As String)
                Me.SetFieldValue(m_TownshipCode, value, "TownshipCode", True)
            End Set
        End Property

        Property RegistrationPlateType As String
            Get
                Return m_RegistrationPlateType
            End Get
            Set(value As String)
                Me.SetFieldValue(m_RegistrationPlateType, value, "RegistrationPlateType", True)
            End Set
        End Property

        Property RegistrationPlateColor As String
            Get
                Return m_RegistrationPlateColor
            End Get
            Set(value As String)
                Me.SetFieldValue(m_RegistrationPlateColor, value, "RegistrationPlateColor", True)
            End Set
        End Property

        Property RideShareIndicator As String
            Get
                Return m_RideShareIndicator
            End Get
            Set(value As String)
                Me.SetFieldValue(m_RideShareIndicator, value, "RideShareIndicator", True)
            End Set
        End Property

        Property CellphoneNumberCountryCode As String
            Get
                Return m_CellphoneNumberCountryCode
            End Get
            Set(value As String)
                Me.SetFieldValue(m_CellphoneNumberCountryCode, value, "CellphoneNumberCountryCode", True)
            End Set
        End Property

        Property CellphoneNumberAreaCode As String
            Get
                Return m_CellphoneNumberAreaCode
            End Get
            Set(value As String)
                Me.SetFieldValue(m_CellphoneNumberAreaCode, value, "CellphoneNumberAreaCode", True)
            End Set
        End Property

        Property CellphoneNumber As String
            Get
                Return m_CellphoneNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(m_CellphoneNumber, value, "CellphoneNumber", True)
            End Set
        End Property

        Property VehicleNum As Integer
            Get
                Return m_VehicleNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_VehicleNum, value, "VehicleNum", True)
            End Set
        End Property

#Region " Custom Serialization "

        ''' <summary>
        ''' Runs just before this object is written. A string that is Nothing, empty or only
        ''' whitespace is set to Nothing, the default for a String, so EmitDefaultValue:=False omits
        ''' it from the payload. A value such as "   " is therefore not sent, and after
        ''' OnSerializedMethod it is left as String.Empty in memory rather than its original spaces.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ContributingCompanyAMBestNumber) Then m_ContributingCompanyAMBestNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_InsuranceType) Then m_InsuranceType = Nothing
            If String.IsNullOrWhiteSpace(m_VIN) Then m_VIN = Nothing
            If String.IsNullOrWhiteSpace(m_VehicleRegisteredState) Then m_VehicleRegisteredState = Nothing
            If String.IsNullOrWhiteSpace(m_VehicleType) Then m_VehicleType = Nothing
            If String.IsNullOrWhiteSpace(m_VehicleStatus) Then m_VehicleStatus = Nothing
            If String.IsNullOrWhiteSpace(m_VehicleCancellationReason) Then m_VehicleCancellationReason = Nothing
            If String.IsNullOrWhiteSpace(m_NonCoverageReasonCode) Then m_NonCoverageReasonCode = Nothing
            If String.IsNullOrWhiteSpace(m_LicensePlateNumber) Then m_LicensePlateNumber = Nothing
            If String.IsNullOrWhiteSpace(m_StateTrackingNumber) Then m_StateTrackingNumber = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredRegistrantSequenceNumber) Then m_InsuredRegistrantSequenceNumber = Nothing
            If String.IsNullOrWhiteSpace(m_VehicleMileage) Then m_VehicleMileage = Nothing
            If String.IsNullOrWhiteSpace(m_ALIRtSActivityCode) Then m_ALIRtSActivityCode = Nothing
            If String.IsNullOrWhiteSpace(m_TelematicsIndicator) Then m_TelematicsIndicator = Nothing
            If String.IsNullOrWhiteSpace(m_TownshipCode) Then m_TownshipCode = Nothing
            If String.IsNullOrWhiteSpace(m_RegistrationPlateType) Then m_RegistrationPlateType = Nothing
            If String.IsNullOrWhiteSpace(m_RegistrationPlateColor) Then m_RegistrationPlateColor = Nothing
            If String.IsNullOrWhiteSpace(m_RideShareIndicator) Then m_RideShareIndicator = Nothing
            If String.IsNullOrWhiteSpace(m_CellphoneNumberCountryCode) Then m_CellphoneNumberCountryCode = Nothing
            If String.IsNullOrWhiteSpace(m_CellphoneNumberAreaCode) Then m_CellphoneNumberAreaCode = Nothing
            If String.IsNullOrWhiteSpace(m_CellphoneNumber) Then m_CellphoneNumber = Nothing

            ' Dates that report IsEmpty are switched to their nothing state before the write,
            ' matching the string handling above.
            If m_ChangeEffectiveDate.IsEmpty Then m_ChangeEffectiveDate.SetToNothing()
            If m_VehicleStatusDate.IsEmpty Then m_VehicleStatusDate.SetToNothing()
            If m_VehicleAddDate.IsEmpty Then m_VehicleAddDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs right after the write and undoes OnSerializingMethod: Nothing strings go back to
        ''' String.Empty and nothing-state dates back to empty, so the instance stays usable by
        ''' ToString and other callers. It must list the same fields as the method above; a field
        ''' added to one list but not the other would be left as Nothing after serialization.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ContributingCompanyAMBestNumber Is Nothing Then m_ContributingCompanyAMBestNumber = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_InsuranceType Is Nothing Then m_InsuranceType = String.Empty
            If m_VIN Is Nothing Then m_VIN = String.Empty
            If m_VehicleRegisteredState Is Nothing Then m_VehicleRegisteredState = String.Empty
            If m_VehicleType Is Nothing Then m_VehicleType = String.Empty
            If m_VehicleStatus Is Nothing Then m_VehicleStatus = String.Empty
            If m_VehicleCancellationReason Is Nothing Then m_VehicleCancellationReason = String.Empty
            If m_NonCoverageReasonCode Is Nothing Then m_NonCoverageReasonCode = String.Empty
            If m_LicensePlateNumber Is Nothing Then m_LicensePlateNumber = String.Empty
            If m_StateTrackingNumber Is Nothing Then m_StateTrackingNumber = String.Empty
            If m_InsuredRegistrantSequenceNumber Is Nothing Then m_InsuredRegistrantSequenceNumber = String.Empty
            If m_VehicleMileage Is Nothing Then m_VehicleMileage = String.Empty
            If m_ALIRtSActivityCode Is Nothing Then m_ALIRtSActivityCode = String.Empty
            If m_TelematicsIndicator Is Nothing Then m_TelematicsIndicator = String.Empty
            If m_TownshipCode Is Nothing Then m_TownshipCode = String.Empty
            If m_RegistrationPlateType Is Nothing Then m_RegistrationPlateType = String.Empty
            If m_RegistrationPlateColor Is Nothing Then m_RegistrationPlateColor = String.Empty
            If m_RideShareIndicator Is Nothing Then m_RideShareIndicator = String.Empty
            If m_CellphoneNumberCountryCode Is Nothing Then m_CellphoneNumberCountryCode = String.Empty
            If m_CellphoneNumberAreaCode Is Nothing Then m_CellphoneNumberAreaCode = String.Empty
            If m_CellphoneNumber Is Nothing Then m_CellphoneNumber = String.Empty

            If m_ChangeEffectiveDate.IsNothing Then m_ChangeEffectiveDate.SetToEmpty()
            If m_VehicleStatusDate.IsNothing Then m_VehicleStatusDate.SetToEmpty()
            If m_VehicleAddDate.IsNothing Then m_VehicleAddDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Deserialization does not run field initializers, so any member missing from the payload,
        ''' including each one dropped by OnSerializingMethod, arrives as Nothing. This gives the
        ''' strings the String.Empty a new instance starts with and sets the dates to empty.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ContributingCompanyAMBestNumber Is Nothing Then m_ContributingCompanyAMBestNumber = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_InsuranceType Is Nothing Then m_InsuranceType = String.Empty
            If m_VIN Is Nothing Then m_VIN = String.Empty
            If m_VehicleRegisteredState Is Nothing Then m_VehicleRegisteredState = String.Empty
            If m_VehicleType Is Nothing Then m_VehicleType = String.Empty
            If m_VehicleStatus Is Nothing Then m_VehicleStatus = String.Empty
            If m_VehicleCancellationReason Is Nothing Then m_VehicleCancellationReason = String.Empty
            If m_NonCoverageReasonCode Is Nothing Then m_NonCoverageReasonCode = String.Empty
            If m_LicensePlateNumber Is Nothing Then m_LicensePlateNumber = String.Empty
            If m_StateTrackingNumber Is Nothing Then m_StateTrackingNumber = String.Empty
            If m_InsuredRegistrantSequenceNumber Is Nothing Then m_InsuredRegistrantSequenceNumber = String.Empty
            If m_VehicleMileage Is Nothing Then m_VehicleMileage = String.Empty
            If m_ALIRtSActivityCode Is Nothing Then m_ALIRtSActivityCode = String.Empty
            If m_TelematicsIndicator Is Nothing Then m_TelematicsIndicator = String.Empty
            If m_TownshipCode Is Nothing Then m_TownshipCode = String.Empty
            If m_RegistrationPlateType Is Nothing Then m_RegistrationPlateType = String.Empty
            If m_RegistrationPlateColor Is Nothing Then m_RegistrationPlateColor = String.Empty
            If m_RideShareIndicator Is Nothing Then m_RideShareIndicator = String.Empty
            If m_CellphoneNumberCountryCode Is Nothing Then m_CellphoneNumberCountryCode = String.Empty
            If m_CellphoneNumberAreaCode Is Nothing Then m_CellphoneNumberAreaCode = String.Empty
            If m_CellphoneNumber Is Nothing Then m_CellphoneNumber = String.Empty

            If m_ChangeEffectiveDate.IsNothing Then m_ChangeEffectiveDate.SetToEmpty()
            If m_VehicleStatusDate.IsNothing Then m_VehicleStatusDate.SetToEmpty()
            If m_VehicleAddDate.IsNothing Then m_VehicleAddDate.SetToEmpty()
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' The class attributes name the Connection_Company connection, the
    ''' AutoInfoTransmissionVehicleEvent table and autoinfotransmissionvehicleevent_id as its key
    ''' column. DataFieldMissing lists detailstatuscode_id and added_date, neither of which has a
    ''' matching field below.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "AutoInfoTransmissionVehicleEvent", "autoinfotransmissionvehicleevent_id", New String() {"autoinfotransmissionvehicleevent_id"})>
    <DataLoader("Connection_Company", "AutoInfoTransmissionVehicleEvent")>
    <DataFieldMissing(New String() {"detailstatuscode_id", "added_date"})>
    Public Class AutoInfoTransmissionVehicleEvent
        Inherits InsObject

        ''' <summary>
        ''' Each field carries two names, the column in DataField and the serialized name in
        ''' DataMember, and they can differ: activity_description is serialized as Description.
        ''' Fields are Protected, so derived classes can reach them without going through the
        ''' setters.
        ''' </summary>
        <DataField("autoinfotransmissionvehicleevent_id")> <DataMember(Name:="AutoInfoTransmissionVehicleEventId", EmitDefaultValue:=False)> Protected m_AutoInfoTransmissionVehicleEventId As IdValue
        ''' <summary>
        ''' The two Integer ids default to 0, and with EmitDefaultValue:=False a 0 is left out of
        ''' the payload and reads back as 0; the hooks do not touch them.
        ''' </summary>
        <DataField("autoinfovehicleeventtype_id")> <DataMember(Name:="AutoInfoVehicleEventTypeId", EmitDefaultValue:=False)> Protected m_AutoInfoVehicleEventTypeId As Integer
        <DataField("autoinfotransmission_id")> <DataMember(Name:="AutoInfoTransmissionId", EmitDefaultValue:=False)> Protected m_AutoInfoTransmissionId As Integer
        <DataField("activity_description")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
        <DataField("event_date")> <DataMember(Name:="EventDate", EmitDefaultValue:=False)> Protected m_EventDate As InsDateTime
        <DataField("activity_code")> <DataMember(Name:="ActivityCode", EmitDefaultValue:=False)> Protected m_ActivityCode As String = String.Empty
        <DataField("recall_manufacturer")> <DataMember(Name:="RecallManufacturer", EmitDefaultValue:=False)> Protected m_RecallManufacturer As String = String.Empty


        ''' <summary>
        ''' The getter creates an IdValue on first read, so callers never get Nothing. That creation
        ''' assigns the field directly rather than through SetFieldValue. Once created, the field is
        ''' no longer Nothing, so EmitDefaultValue:=False no longer drops it.
        ''' </summary>
        Property AutoInfoTransmissionVehicleEventId As IdValue
            Get
                If m_AutoInfoTransmissionVehicleEventId Is Nothing Then m_AutoInfoTransmissionVehicleEventId = New IdValue

                Return m_AutoInfoTransmissionVehicleEventId
            End Get
            Set(value As IdValue)
                ' Uses NameOf, so the name passed to SetFieldValue follows a property rename
                ' automatically, unlike the string literals in CurrentCarrierVR01.
                Me.SetFieldValue(m_AutoInfoTransmissionVehicleEventId, value, NameOf(AutoInfoTransmissionVehicleEventId), True)
            End Set
        End Property

        Property AutoInfoVehicleEventTypeId As Integer
            Get
                Return m_AutoInfoVehicleEventTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AutoInfoVehicleEventTypeId, value, NameOf(AutoInfoVehicleEventTypeId), True)
            End Set
        End Property

        Property AutoInfoTransmissionId As Integer
            Get
                Return m_AutoInfoTransmissionId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AutoInfoTransmissionId, value, NameOf(AutoInfoTransmissionId), True)
            End Set
        End Property

        Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                Me.SetFieldValue(m_Description, value, NameOf(Description), True)
            End Set
        End Property

        Property EventDate As InsDateTime
            Get
                Return m_EventDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(m_EventDate, value, NameOf(EventDate), True)
            End Set
        End Property

        Property ActivityCode As String
            Get
                Return m_ActivityCode
            End Get
            Set(value As String)
                Me.SetFieldValue(m_ActivityCode, value, NameOf(ActivityCode), True)
            End Set
        End Property

        Property RecallManufacturer As String
            Get
                Return m_RecallManufacturer
            End Get
            Set(value As String)
                Me.SetFieldValue(m_RecallManufacturer, value, NameOf(RecallManufacturer), True)
            End Set
        End Property

#Region " Custom Serialization "

        ''' <summary>
        ''' Same pattern as in CurrentCarrierVR01, limited to the three strings and the date. Blank
        ''' strings become Nothing and an empty EventDate goes to its nothing state, so they are
        ''' left out of the written payload. The id fields are not part of any hook.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If m_EventDate.IsEmpty Then m_EventDate.SetToNothing()
            If String.IsNullOrWhiteSpace(m_ActivityCode) Then m_ActivityCode = Nothing
            If String.IsNullOrWhiteSpace(m_RecallManufacturer) Then m_RecallManufacturer = Nothing
        End Sub

        ''' <summary>
        ''' Once writing finishes, puts the same four fields back to String.Empty or an empty date.
        ''' The live instance then matches its earlier shape, except that whitespace-only strings
        ''' are now empty.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_EventDate.IsNothing Then m_EventDate.SetToEmpty()
            If m_ActivityCode Is Nothing Then m_ActivityCode = String.Empty
            If m_RecallManufacturer Is Nothing Then m_RecallManufacturer = String.Empty
        End Sub

        ''' <summary>
        ''' Fields absent from the payload, such as those OnSerializingMethod dropped, come back as
        ''' Nothing because initializers don't run on deserialization. This restores String.Empty
        ''' for the strings and an empty EventDate.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_EventDate.IsNothing Then m_EventDate.SetToEmpty()
            If m_ActivityCode Is Nothing Then m_ActivityCode = String.Empty
            If m_RecallManufacturer Is Nothing Then m_RecallManufacturer = String.Empty
        End Sub

#End Region

    End Class
End Namespace
