Imports Diamond.Common.Attributes
Imports Diamond.Common.Services
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Attributes.DataLoader("Connection_Company", "CarfaxTransmission")>
    <Attributes.DataTable("Connection_Company", "CarfaxTransmission", "carfaxtransmission_id", {"carfaxtransmission_id"})>
    <KnownType(GetType(CarfaxTransmissionTitleBrandComponent))>
    Partial Public Class CarfaxTransmission
        Inherits InsPolicyObject


#Region " Private members "

        ''' <summary>
        ''' Key field. The DataTable attribute names carfaxtransmission_id as the key column, and
        ''' this field maps to it. The wire name starts with a lower-case c, unlike the other
        ''' members. Name:= fixes what peers read, so renaming the field leaves the contract alone,
        ''' while changing Name:= changes it.
        ''' </summary>
        <DataField("carfaxtransmission_id")>
        <DataMember(Name:="carfaxTransmissionId", EmitDefaultValue:=False)>
        Protected m_CarfaxTransmissionId As IdValue

        ''' <summary>
        ''' With EmitDefaultValue:=False a zero is not written, and a missing Int32 reads back as
        ''' zero. Zero and absent therefore look the same to the receiver. The other Int32 fields
        ''' here follow the same rule.
        ''' </summary>
        <DataField("unit_num")>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Protected m_UnitNum As Int32

        ''' <summary>
        ''' This field and the next two are Private, while the rest are Protected. A derived class
        ''' can change these three only through their properties and the SetFieldValue call there.
        ''' </summary>
        <DataField("thirdpartytype_id")>
        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)>
        Private m_ThirdPartyTypeId As Int32

        ''' <summary>
        ''' Neither this field nor ThirdPartyTypeId nor ThirdPartyStatusId appears in any of the
        ''' three serialization hooks. An Int32 can never hold Nothing, so there is no blank state
        ''' to strip before writing and no default to put back after reading. Whatever the property
        ''' last stored is what goes out.
        ''' </summary>
        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Int32

        ''' <summary>
        ''' The DataField string names the table column (thirdpartystatus_id) and the DataMember
        ''' Name:= names the wire element (ThirdPartyStatusId). The two strings are independent of
        ''' each other and of the field name. Changing one leaves the others as they are, and this
        ''' holds for every mapped field in the class.
        ''' </summary>
        <DataField("thirdpartystatus_id")>
        <DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)>
        Private m_ThirdPartyStatusId As Int32

        ''' <summary>
        ''' SentDate and the other InsDateTime fields have no initializer here. The serialization
        ''' hooks move them between an empty state and a nothing state around each write and after
        ''' each read.
        ''' </summary>
        <DataField("sent_date")>
        <DataMember(Name:="SentDate", EmitDefaultValue:=False)>
        Protected m_SentDate As InsDateTime

        ''' <summary>
        ''' It is handled in the hooks together with SentDate. Each is moved to the nothing state
        ''' before writing when IsEmpty is True, and back to empty afterwards. Nothing in this class
        ''' requires ReceivedDate to be later than SentDate, or set only once SentDate is.
        ''' </summary>
        <DataField("received_date")>
        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)>
        Protected m_ReceivedDate As InsDateTime

        ''' <summary>
        ''' Starts as String.Empty, like the other text fields. A blank value is left out of the
        ''' payload by OnSerializingMethod and set back to String.Empty afterwards.
        ''' </summary>
        <DataField("export_xml")>
        <DataMember(Name:="ExportXML", EmitDefaultValue:=False)>
        Protected m_ExportXML As String = String.Empty

        ''' <summary>
        ''' The XML is held as a plain string. It is not parsed, validated or trimmed here, so
        ''' ExportXML and ImportXML keep whatever text the setter was given, at any length. Only a
        ''' value that is Nothing, empty or whitespace-only is treated as blank by
        ''' OnSerializingMethod.
        ''' </summary>
        <DataField("import_xml")>
        <DataMember(Name:="ImportXML", EmitDefaultValue:=False)>
        Protected m_ImportXML As String = String.Empty

        ''' <summary>
        ''' After a round trip, an empty description and one that was never set look the same. Both
        ''' leave the member out of the payload and both come back as String.Empty on the receiving
        ''' side.
        ''' </summary>
        <DataField("error_dscr")>
        <DataMember(Name:="ErrorDescription", EmitDefaultValue:=False)>
        Protected m_ErrorDescription As String = String.Empty

        ''' <summary>
        ''' With EmitDefaultValue:=False a False value is not written. A missing Boolean reads back
        ''' as False, so absent and False cannot be told apart on the receiving side. The Boolean
        ''' flags below behave the same way.
        ''' </summary>
        <DataField("system_generated_request")>
        <DataMember(Name:="SystemGeneratedRequest", EmitDefaultValue:=False)>
        Protected m_SystemGeneratedRequest As Boolean

        ''' <summary>
        ''' The VIN is stored exactly as given. No length, character or case check happens in this
        ''' class, and the setter passes the raw value straight to SetFieldValue.
        ''' </summary>
        <DataField("vin")>
        <DataMember(Name:="Vin", EmitDefaultValue:=False)>
        Protected m_Vin As String = String.Empty

        ''' <summary>
        ''' The setter accepts any Int32, including zero and negative numbers. No range check on the
        ''' year is made anywhere in this class.
        ''' </summary>
        <DataField("year")>
        <DataMember(Name:="Year", EmitDefaultValue:=False)>
        Protected m_Year As Int32

        <DataField("make")>
        <DataMember(Name:="Make", EmitDefaultValue:=False)>
        Protected m_Make As String = String.Empty

        ''' <summary>
        ''' Make, Model, BodyStyle and Engine are independent strings with their own columns.
        ''' Nothing here ties Model to Make or checks any of them against Year.
        ''' </summary>
        <DataField("model")>
        <DataMember(Name:="Model", EmitDefaultValue:=False)>
        Protected m_Model As String = String.Empty

        ''' <summary>
        ''' The property for this field is declared as [BodyStyle] with brackets. In Visual Basic
        ''' the brackets only escape the identifier, so the property name, the wire name and the
        ''' name passed to SetFieldValue are all plain BodyStyle.
        ''' </summary>
        <DataField("bodystyle")>
        <DataMember(Name:="BodyStyle", EmitDefaultValue:=False)>
        Protected m_BodyStyle As String = String.Empty

        <DataField("engine")>
        <DataMember(Name:="Engine", EmitDefaultValue:=False)>
        Protected m_Engine As String = String.Empty

        ''' <summary>
        ''' The weight is held as text, so a value such as "6,000" or "6000 lbs" is stored as given.
        ''' Any code that compares or adds weights has to parse them first.
        ''' </summary>
        <DataField("gross_vehicle_weight")>
        <DataMember(Name:="GrossVehicleWeight", EmitDefaultValue:=False)>
        Protected m_GrossVehicleWeight As String = String.Empty

        ''' <summary>
        ''' Like every InsDateTime field in this class, it takes part in all three serialization
        ''' hooks. Before writing, IsEmpty is tested and SetToNothing is called. After writing, and
        ''' again after reading, IsNothing is tested and SetToEmpty is called.
        ''' </summary>
        <DataField("last_owner_acquisition_date")>
        <DataMember(Name:="LastOwnerAcquisitionDate", EmitDefaultValue:=False)>
        Protected m_LastOwnerAcquisitionDate As InsDateTime

        ''' <summary>
        ''' LastOwnerTitlingState and LastOwnerState below are separate fields with separate columns
        ''' and wire names. Nothing here keeps them equal or copies one into the other.
        ''' </summary>
        <DataField("last_owner_titling_state")>
        <DataMember(Name:="LastOwnerTitlingState", EmitDefaultValue:=False)>
        Protected m_LastOwnerTitlingState As String = String.Empty

        ''' <summary>
        ''' The property is declared with brackets as [TitleNumber]. As with BodyStyle, that does
        ''' not change the name used on the wire or the name passed to SetFieldValue.
        ''' </summary>
        <DataField("title_number")>
        <DataMember(Name:="TitleNumber", EmitDefaultValue:=False)>
        Protected m_TitleNumber As String = String.Empty

        <DataField("last_owner_city")>
        <DataMember(Name:="LastOwnerCity", EmitDefaultValue:=False)>
        Protected m_LastOwnerCity As String = String.Empty

        <DataField("last_owner_state")>
        <DataMember(Name:="LastOwnerState", EmitDefaultValue:=False)>
        Protected m_LastOwnerState As String = String.Empty

        ''' <summary>
        ''' Because the zip code is a String, a value like "01234" keeps its leading zero. Stored as
        ''' an Int32 it would become 1234.
        ''' </summary>
        <DataField("last_owner_zipcode")>
        <DataMember(Name:="LastOwnerZipCode", EmitDefaultValue:=False)>
        Protected m_LastOwnerZipCode As String = String.Empty

        ''' <summary>
        ''' This odometer value and the mileage figures further down are held as text, not numbers.
        ''' A blank one is "" and is dropped from the payload like any other blank text. Nothing in
        ''' this class parses them.
        ''' </summary>
        <DataField("estimated_current_odometer")>
        <DataMember(Name:="EstimatedCurrentOdometer", EmitDefaultValue:=False)>
        Protected m_EstimatedCurrentOdometer As String = String.Empty

        ''' <summary>
        ''' ForSale and ForSaleDate are stored on their own. A True flag with an empty date, or a
        ''' False flag with a date set, is accepted and written as is.
        ''' </summary>
        <DataField("for_sale")>
        <DataMember(Name:="ForSale", EmitDefaultValue:=False)>
        Protected m_ForSale As Boolean

        <DataField("for_sale_date")>
        <DataMember(Name:="ForSaleDate", EmitDefaultValue:=False)>
        Protected m_ForSaleDate As InsDateTime

        ''' <summary>
        ''' The wire name keeps the lower-case "of" from the field name. Peers read it exactly as
        ''' written in Name:=.
        ''' </summary>
        <DataField("number_of_titling_transactions")>
        <DataMember(Name:="NumberofTitlingTransactions", EmitDefaultValue:=False)>
        Protected m_NumberofTitlingTransactions As Int32

        ''' <summary>
        ''' Unlike NumberofTitlingTransactions this count is text. For example, "0" is not blank, so
        ''' it is written to the payload, while an Int32 zero in the other field is left out by
        ''' EmitDefaultValue:=False.
        ''' </summary>
        <DataField("last_ownership_days")>
        <DataMember(Name:="LastOwnershipDays", EmitDefaultValue:=False)>
        Protected m_LastOwnershipDays As String = String.Empty

        ''' <summary>
        ''' LastCPODate and IsCPOEligible are independent. A date can be present while the flag is
        ''' False, and the reverse also holds.
        ''' </summary>
        <DataField("last_CPO_date")>
        <DataMember(Name:="LastCPODate", EmitDefaultValue:=False)>
        Protected m_LastCPODate As InsDateTime

        <DataField("is_cpo_eligible")>
        <DataMember(Name:="IsCPOEligible", EmitDefaultValue:=False)>
        Protected m_IsCPOEligible As Boolean

        <DataField("has_lien")>
        <DataMember(Name:="HasLien", EmitDefaultValue:=False)>
        Protected m_HasLien As Boolean

        ''' <summary>
        ''' A blank lien holder name is dropped from the payload whatever HasLien holds. The class
        ''' does not require a name when HasLien is True.
        ''' </summary>
        <DataField("lien_holder_name")>
        <DataMember(Name:="LienHolderName", EmitDefaultValue:=False)>
        Protected m_LienHolderName As String = String.Empty

        <DataField("last_owner_lien_date")>
        <DataMember(Name:="LastOwnerLienDate", EmitDefaultValue:=False)>
        Protected m_LastOwnerLienDate As InsDateTime

        ''' <summary>
        ''' Repossessed is a plain flag next to the First and Last repossession dates. Setting it
        ''' does not set or clear those dates.
        ''' </summary>
        <DataField("repossessed")>
        <DataMember(Name:="Repossessed", EmitDefaultValue:=False)>
        Protected m_Repossessed As Boolean

        ''' <summary>
        ''' Nothing in this class checks that a First date comes before its Last date, or that a
        ''' date is set only when the matching flag is True. Each value is stored as given.
        ''' </summary>
        <DataField("first_repossessed_date")>
        <DataMember(Name:="FirstRepossessedDate", EmitDefaultValue:=False)>
        Protected m_FirstRepossessedDate As InsDateTime

        <DataField("last_repossessed_date")>
        <DataMember(Name:="LastRepossessedDate", EmitDefaultValue:=False)>
        Protected m_LastRepossessedDate As InsDateTime

        ''' <summary>
        ''' HasSevereProblem works the same way as Repossessed: the flag and its two dates are
        ''' stored and serialized separately.
        ''' </summary>
        <DataField("has_severe_problem")>
        <DataMember(Name:="HasSevereProblem", EmitDefaultValue:=False)>
        Protected m_HasSevereProblem As Boolean

        <DataField("first_severe_problem_date")>
        <DataMember(Name:="FirstSevereProblemDate", EmitDefaultValue:=False)>
        Protected m_FirstSevereProblemDate As InsDateTime

        <DataField("last_severe_problem_date")>
        <DataMember(Name:="LastSevereProblemDate", EmitDefaultValue:=False)>
        Protected m_LastSevereProblemDate As InsDateTime

        <DataField("first_branded_title_date")>
        <DataMember(Name:="FirstBrandedTitleDate", EmitDefaultValue:=False)>
        Protected m_FirstBrandedTitleDate As InsDateTime

        <DataField("last_branded_title_date")>
        <DataMember(Name:="LastBrandedTitleDate", EmitDefaultValue:=False)>
        Protected m_LastBrandedTitleDate As InsDateTime

        ''' <summary>
        ''' The first and last branded title states are free text. Comparing them, for example to
        ''' see whether a brand moved between states, is left to callers.
        ''' </summary>
        <DataField("first_branded_title_state")>
        <DataMember(Name:="FirstBrandedTitleState", EmitDefaultValue:=False)>
        Protected m_FirstBrandedTitleState As String = String.Empty

        <DataField("last_branded_title_state")>
        <DataMember(Name:="LastBrandedTitleState", EmitDefaultValue:=False)>
        Protected m_LastBrandedTitleState As String = String.Empty

        <DataField("first_severe_accident_date")>
        <DataMember(Name:="FirstSevereAccidentDate", EmitDefaultValue:=False)>
        Protected m_FirstSevereAccidentDate As InsDateTime

        <DataField("last_severe_accident_date")>
        <DataMember(Name:="LastSevereAccidentDate", EmitDefaultValue:=False)>
        Protected m_LastSevereAccidentDate As InsDateTime

        <DataField("first_stolen_vehicle_date")>
        <DataMember(Name:="FirstStolenVehicleDate", EmitDefaultValue:=False)>
        Protected m_FirstStolenVehicleDate As InsDateTime

        <DataField("last_stolen_vehicle_date")>
        <DataMember(Name:="LastStolenVehicleDate", EmitDefaultValue:=False)>
        Protected m_LastStolenVehicleDate As InsDateTime

        ''' <summary>
        ''' HasPotentialDamage, FirstPotentialDamageDate and LastPotentialDamageDate sit beside the
        ''' CarfaxPotentialDamages list further down. Nothing in this class derives the flag or the
        ''' dates from that list's contents.
        ''' </summary>
        <DataField("has_potential_damage")>
        <DataMember(Name:="HasPotentialDamage", EmitDefaultValue:=False)>
        Protected m_HasPotentialDamage As Boolean

        <DataField("first_potential_damage_date")>
        <DataMember(Name:="FirstPotentialDamageDate", EmitDefaultValue:=False)>
        Protected m_FirstPotentialDamageDate As InsDateTime

        <DataField("last_potential_damage_date")>
        <DataMember(Name:="LastPotentialDamageDate", EmitDefaultValue:=False)>
        Protected m_LastPotentialDamageDate As InsDateTime

        ''' <summary>
        ''' This flag and the four odometer flags after it are separate Boolean columns. None of
        ''' them is computed from another one or from the mileage text fields, and a False value in
        ''' any of them is not written to the payload.
        ''' </summary>
        <DataField("has_mileage_inconsistency")>
        <DataMember(Name:="HasMileageInconsistency", EmitDefaultValue:=False)>
        Protected m_HasMileageInconsistency As Boolean

        <DataField("has_potential_odometer_rollback")>
        <DataMember(Name:="HasPotentialOdometerRollback", EmitDefaultValue:=False)>
        Protected m_HasPotentialOdometerRollback As Boolean

        <DataField("has_odometer_problem")>
        <DataMember(Name:="HasOdometerProblem", EmitDefaultValue:=False)>
        Protected m_HasOdometerProblem As Boolean

        <DataField("has_verified_odometer_rollback")>
        <DataMember(Name:="HasVerifiedOdometerRollback", EmitDefaultValue:=False)>
        Protected m_HasVerifiedOdometerRollback As Boolean

        <DataField("has_odometer_branded_title")>
        <DataMember(Name:="HasOdometerBrandedTitle", EmitDefaultValue:=False)>
        Protected m_HasOdometerBrandedTitle As Boolean

        ''' <summary>
        ''' This field and TotalOdometerReadings are separate text values. Nothing checks that the
        ''' 36-month total is no larger than the overall total.
        ''' </summary>
        <DataField("total_odometer_readings_36_months")>
        <DataMember(Name:="TotalOdometerReadings36Months", EmitDefaultValue:=False)>
        Protected m_TotalOdometerReadings36Months As String = String.Empty

        <DataField("total_odometer_readings")>
        <DataMember(Name:="TotalOdometerReadings", EmitDefaultValue:=False)>
        Protected m_TotalOdometerReadings As String = String.Empty

        <DataField("average_annual_mileage")>
        <DataMember(Name:="AverageAnnualMileage", EmitDefaultValue:=False)>
        Protected m_AverageAnnualMileage As String = String.Empty

        <DataField("recent_average_mileage")>
        <DataMember(Name:="RecentAverageMileage", EmitDefaultValue:=False)>
        Protected m_RecentAverageMileage As String = String.Empty

        ''' <summary>
        ''' The estimate and the three Custom mileage fields after it are stored side by side as
        ''' text. The class never picks one of them over the others.
        ''' </summary>
        <DataField("annual_mileage_estimate")>
        <DataMember(Name:="AnnualMileageEstimate", EmitDefaultValue:=False)>
        Protected m_AnnualMileageEstimate As String = String.Empty

        <DataField("custom_recent_annual_mileage")>
        <DataMember(Name:="CustomRecentAnnualMileage", EmitDefaultValue:=False)>
        Protected m_CustomRecentAnnualMileage As String = String.Empty

        <DataField("custom_average_annual_mileage")>
        <DataMember(Name:="CustomAverageAnnualMileage", EmitDefaultValue:=False)>
        Protected m_CustomAverageAnnualMileage As String = String.Empty

        <DataField("custom_annual_mileage")>
        <DataMember(Name:="CustomAnnualMileage", EmitDefaultValue:=False)>
        Protected m_CustomAnnualMileage As String = String.Empty

        <DataField("modeled_annual_mileage")>
        <DataMember(Name:="ModeledAnnualMileage", EmitDefaultValue:=False)>
        Protected m_ModeledAnnualMileage As String = String.Empty

        ''' <summary>
        ''' CurrentOwnershipType holds one value and AllOwnershipTypes holds text for the full
        ''' history. Nothing here checks that the current type appears within AllOwnershipTypes.
        ''' </summary>
        <DataField("current_ownership_type")>
        <DataMember(Name:="CurrentOwnershipType", EmitDefaultValue:=False)>
        Protected m_CurrentOwnershipType As String = String.Empty

        <DataField("all_ownership_types")>
        <DataMember(Name:="AllOwnershipTypes", EmitDefaultValue:=False)>
        Protected m_AllOwnershipTypes As String = String.Empty

        <DataField("history_based_1_retail")>
        <DataMember(Name:="HistoryBased1Retail", EmitDefaultValue:=False)>
        Protected m_HistoryBased1Retail As String = String.Empty


#End Region

#Region " Properties "

        ''' <summary>
        ''' Never returns Nothing. An IdValue is made on first read and stored straight into the
        ''' field, without going through SetFieldValue. Because IdValue is a reference type and
        ''' EmitDefaultValue:=False only skips Nothing, reading this property once is enough for the
        ''' id member to be written in later payloads, even if no value was ever set.
        ''' </summary>
        Public Property CarfaxTransmissionId As IdValue
            Get
                ' The test is on the field, so a value assigned through the setter is returned
                ' unchanged. Only a field that is Nothing gets replaced.
                If m_CarfaxTransmissionId Is Nothing Then
                    ' After this assignment, every later read returns this same IdValue instance
                    ' until the field is replaced. Changes made on the returned object therefore
                    ' stay in the field.
                    m_CarfaxTransmissionId = New IdValue()
                End If

                Return m_CarfaxTransmissionId
            End Get

            Set(ByVal value As IdValue)

                ' Even if the field ends up Nothing after this call, callers still never see
                ' Nothing. The next read of the property builds a fresh IdValue.
                SetFieldValue(Of IdValue)(m_CarfaxTransmissionId, value, "CarfaxTransmissionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Like every scalar property in this class, the getter returns the field directly. The
        ''' setter leaves storage to SetFieldValue, passing it the field, the new value, the
        ''' property name as a string, and True.
        ''' </summary>
        Public Property UnitNum As Int32
            Get
                Return m_UnitNum
            End Get

            Set(ByVal value As Int32)

                ' The name string is an ordinary literal that the compiler does not check against
                ' the property. Renaming the property without editing this string leaves the old
                ' name here.
                SetFieldValue(Of Int32)(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        Public Property ThirdPartyTypeId As Int32
            Get
                Return m_ThirdPartyTypeId
            End Get

            Set(ByVal value As Int32)

                ' This setter is how a derived class changes the Private field behind it. The
                ' Private fields are not reachable from subclasses any other way.
                SetFieldValue(Of Int32)(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
            End Set
        End Property

        Public Property UsersId As Int32
            Get
                Return m_UsersId
            End Get

            Set(ByVal value As Int32)

                SetFieldValue(Of Int32)(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property ThirdPartyStatusId As Int32
            Get
                Return m_ThirdPartyStatusId
            End Get

            Set(ByVal value As Int32)

                SetFieldValue(Of Int32)(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
            End Set
        End Property

        Public Property SentDate As InsDateTime
            Get
                ' SentDate is returned as the field holds it, with no IsEmpty handling in the
                ' getter. Between OnSerializingMethod and OnSerializedMethod a reader would see
                ' the date in its nothing state.
                Return m_SentDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_SentDate, value, "SentDate", True)
            End Set
        End Property

        Public Property ReceivedDate As InsDateTime
            Get
                Return m_ReceivedDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_ReceivedDate, value, "ReceivedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' This getter has no Nothing guard, unlike the CarfaxTransmissionId getter. If Nothing is
        ''' stored through the setter, it is returned as is until OnSerializedMethod or
        ''' OnDeserializedMethod turns it into String.Empty.
        ''' </summary>
        Public Property ExportXML As String
            Get
                Return m_ExportXML
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_ExportXML, value, "ExportXML", True)
            End Set
        End Property

        Public Property ImportXML As String
            Get
                Return m_ImportXML
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_ImportXML, value, "ImportXML", True)
            End Set
        End Property

        Public Property ErrorDescription As String
            Get
                Return m_ErrorDescription
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_ErrorDescription, value, "ErrorDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' A Boolean needs no handling in the serialization hooks. A False value is simply left out
        ''' of the payload, and an absent member reads back as False.
        ''' </summary>
        Public Property SystemGeneratedRequest As Boolean
            Get
                Return m_SystemGeneratedRequest
            End Get

            Set(ByVal value As Boolean)

                SetFieldValue(Of Boolean)(m_SystemGeneratedRequest, value, "SystemGeneratedRequest", True)
            End Set
        End Property

        Public Property Vin As String
            Get
                Return m_Vin
            End Get

            Set(ByVal value As String)

                ' The VIN is passed on untrimmed. A value of spaces only is still held in memory
                ' as spaces until a serialization pass turns it into String.Empty.
                SetFieldValue(Of String)(m_Vin, value, "Vin", True)
            End Set
        End Property

        Public Property Year As Int32
            Get
                Return m_Year
            End Get

            Set(ByVal value As Int32)

                SetFieldValue(Of Int32)(m_Year, value, "Year", True)
            End Set
        End Property

        Public Property Make As String
            Get
                Return m_Make
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_Make, value, "Make", True)
            End Set
        End Property

        Public Property Model As String
            Get
                Return m_Model
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_Model, value, "Model", True)
            End Set
        End Property

        Public Property [BodyStyle] As String
            Get
                Return m_BodyStyle
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_BodyStyle, value, "BodyStyle", True)
            End Set
        End Property

        Public Property Engine As String
            Get
                Return m_Engine
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_Engine, value, "Engine", True)
            End Set
        End Property

        Public Property GrossVehicleWeight As String
            Get
                Return m_GrossVehicleWeight
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_GrossVehicleWeight, value, "GrossVehicleWeight", True)
            End Set
        End Property

        Public Property LastOwnerAcquisitionDate As InsDateTime
            Get
                Return m_LastOwnerAcquisitionDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_LastOwnerAcquisitionDate, value, "LastOwnerAcquisitionDate", True)
            End Set
        End Property

        Public Property LastOwnerTitlingState As String
            Get
                Return m_LastOwnerTitlingState
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_LastOwnerTitlingState, value, "LastOwnerTitlingState", True)
            End Set
        End Property

        Public Property [TitleNumber] As String
            Get
                Return m_TitleNumber
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_TitleNumber, value, "TitleNumber", True)
            End Set
        End Property

        Public Property LastOwnerCity As String
            Get
                Return m_LastOwnerCity
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_LastOwnerCity, value, "LastOwnerCity", True)
            End Set
        End Property

        Public Property LastOwnerState As String
            Get
                Return m_LastOwnerState
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_LastOwnerState, value, "LastOwnerState", True)
            End Set
        End Property

        Public Property LastOwnerZipCode As String
            Get
                Return m_LastOwnerZipCode
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_LastOwnerZipCode, value, "LastOwnerZipCode", True)
            End Set
        End Property

        ''' <summary>
        ''' The odometer text is handed to SetFieldValue as given. No number format is enforced, so
        ''' "45,000" and "45000" are both stored as different strings.
        ''' </summary>
        Public Property EstimatedCurrentOdometer As String
            Get
                Return m_EstimatedCurrentOdometer
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_EstimatedCurrentOdometer, value, "EstimatedCurrentOdometer", True)
            End Set
        End Property

        Public Property ForSale As Boolean
            Get
                Return m_ForSale
            End Get

            Set(ByVal value As Boolean)

                SetFieldValue(Of Boolean)(m_ForSale, value, "ForSale", True)
            End Set
        End Property

        Public Property ForSaleDate As InsDateTime
            Get
                Return m_ForSaleDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_ForSaleDate, value, "ForSaleDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The property name keeps the lower-case "of". The field, the property, the wire name and
        ''' the name passed to SetFieldValue all share that spelling, so a rename has to change all
        ''' four.
        ''' </summary>
        Public Property NumberofTitlingTransactions As Int32
            Get
                Return m_NumberofTitlingTransactions
            End Get

            Set(ByVal value As Int32)

                SetFieldValue(Of Int32)(m_NumberofTitlingTransactions, value, "NumberofTitlingTransactions", True)
            End Set
        End Property

        Public Property LastOwnershipDays As String
            Get
                Return m_LastOwnershipDays
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_LastOwnershipDays, value, "LastOwnershipDays", True)
            End Set
        End Property

        Public Property LastCPODate As InsDateTime
            Get
                Return m_LastCPODate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_LastCPODate, value, "LastCPODate", True)
            End Set
        End Property

        Public Property IsCPOEligible As Boolean
            Get
                Return m_IsCPOEligible
            End Get

            Set(ByVal value As Boolean)

                SetFieldValue(Of Boolean)(m_IsCPOEligible, value, "IsCPOEligible", True)
            End Set
        End Property

        Public Property HasLien As Boolean
            Get
                Return m_HasLien
            End Get

            Set(ByVal value As Boolean)

                SetFieldValue(Of Boolean)(m_HasLien, value, "HasLien", True)
            End Set
        End Property

        Public Property LienHolderName As String
            Get
                Return m_LienHolderName
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_LienHolderName, value, "LienHolderName", True)
            End Set
        End Property

        Public Property LastOwnerLienDate As InsDateTime
            Get
                Return m_LastOwnerLienDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_LastOwnerLienDate, value, "LastOwnerLienDate", True)
            End Set
        End Property

        Public Property Repossessed As Boolean
            Get
                Return m_Repossessed
            End Get

            Set(ByVal value As Boolean)

                SetFieldValue(Of Boolean)(m_Repossessed, value, "Repossessed", True)
            End Set
        End Property

        Public Property FirstRepossessedDate As InsDateTime
            Get
                Return m_FirstRepossessedDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_FirstRepossessedDate, value, "FirstRepossessedDate", True)
            End Set
        End Property

        Public Property LastRepossessedDate As InsDateTime
            Get
                Return m_LastRepossessedDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_LastRepossessedDate, value, "LastRepossessedDate", True)
            End Set
        End Property

        Public Property HasSevereProblem As Boolean
            Get
                Return m_HasSevereProblem
            End Get

            Set(ByVal value As Boolean)

                SetFieldValue(Of Boolean)(m_HasSevereProblem, value, "HasSevereProblem", True)
            End Set
        End Property

        Public Property FirstSevereProblemDate As InsDateTime
            Get
                Return m_FirstSevereProblemDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_FirstSevereProblemDate, value, "FirstSevereProblemDate", True)
            End Set
        End Property

        Public Property LastSevereProblemDate As InsDateTime
            Get
                Return m_LastSevereProblemDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_LastSevereProblemDate, value, "LastSevereProblemDate", True)
            End Set
        End Property

        Public Property FirstBrandedTitleDate As InsDateTime
            Get
                Return m_FirstBrandedTitleDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_FirstBrandedTitleDate, value, "FirstBrandedTitleDate", True)
            End Set
        End Property

        Public Property LastBrandedTitleDate As InsDateTime
            Get
                Return m_LastBrandedTitleDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_LastBrandedTitleDate, value, "LastBrandedTitleDate", True)
            End Set
        End Property

        Public Property FirstBrandedTitleState As String
            Get
                Return m_FirstBrandedTitleState
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_FirstBrandedTitleState, value, "FirstBrandedTitleState", True)
            End Set
        End Property

        Public Property LastBrandedTitleState As String
            Get
                Return m_LastBrandedTitleState
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_LastBrandedTitleState, value, "LastBrandedTitleState", True)
            End Set
        End Property

        Public Property FirstSevereAccidentDate As InsDateTime
            Get
                Return m_FirstSevereAccidentDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_FirstSevereAccidentDate, value, "FirstSevereAccidentDate", True)
            End Set
        End Property

        Public Property LastSevereAccidentDate As InsDateTime
            Get
                Return m_LastSevereAccidentDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_LastSevereAccidentDate, value, "LastSevereAccidentDate", True)
            End Set
        End Property

        Public Property FirstStolenVehicleDate As InsDateTime
            Get
                Return m_FirstStolenVehicleDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_FirstStolenVehicleDate, value, "FirstStolenVehicleDate", True)
            End Set
        End Property

        Public Property LastStolenVehicleDate As InsDateTime
            Get
                Return m_LastStolenVehicleDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_LastStolenVehicleDate, value, "LastStolenVehicleDate", True)
            End Set
        End Property

        Public Property HasPotentialDamage As Boolean
            Get
                Return m_HasPotentialDamage
            End Get

            Set(ByVal value As Boolean)

                SetFieldValue(Of Boolean)(m_HasPotentialDamage, value, "HasPotentialDamage", True)
            End Set
        End Property

        Public Property FirstPotentialDamageDate As InsDateTime
            Get
                Return m_FirstPotentialDamageDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_FirstPotentialDamageDate, value, "FirstPotentialDamageDate", True)
            End Set
        End Property

        Public Property LastPotentialDamageDate As InsDateTime
            Get
                Return m_LastPotentialDamageDate
            End Get

            Set(ByVal value As InsDateTime)

                SetFieldValue(Of InsDateTime)(m_LastPotentialDamageDate, value, "LastPotentialDamageDate", True)
            End Set
        End Property

        Public Property HasMileageInconsistency As Boolean
            Get
                Return m_HasMileageInconsistency
            End Get

            Set(ByVal value As Boolean)

                SetFieldValue(Of Boolean)(m_HasMileageInconsistency, value, "HasMileageInconsistency", True)
            End Set
        End Property

        Public Property HasPotentialOdometerRollback As Boolean
            Get
                Return m_HasPotentialOdometerRollback
            End Get

            Set(ByVal value As Boolean)

                SetFieldValue(Of Boolean)(m_HasPotentialOdometerRollback, value, "HasPotentialOdometerRollback", True)
            End Set
        End Property

        Public Property HasOdometerProblem As Boolean
            Get
                Return m_HasOdometerProblem
            End Get

            Set(ByVal value As Boolean)

                SetFieldValue(Of Boolean)(m_HasOdometerProblem, value, "HasOdometerProblem", True)
            End Set
        End Property

        Public Property HasVerifiedOdometerRollback As Boolean
            Get
                Return m_HasVerifiedOdometerRollback
            End Get

            Set(ByVal value As Boolean)

                SetFieldValue(Of Boolean)(m_HasVerifiedOdometerRollback, value, "HasVerifiedOdometerRollback", True)
            End Set
        End Property

        Public Property HasOdometerBrandedTitle As Boolean
            Get
                Return m_HasOdometerBrandedTitle
            End Get

            Set(ByVal value As Boolean)

                SetFieldValue(Of Boolean)(m_HasOdometerBrandedTitle, value, "HasOdometerBrandedTitle", True)
            End Set
        End Property

        Public Property TotalOdometerReadings36Months As String
            Get
                Return m_TotalOdometerReadings36Months
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_TotalOdometerReadings36Months, value, "TotalOdometerReadings36Months", True)
            End Set
        End Property

        Public Property TotalOdometerReadings As String
            Get
                Return m_TotalOdometerReadings
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_TotalOdometerReadings, value, "TotalOdometerReadings", True)
            End Set
        End Property

        Public Property AverageAnnualMileage As String
            Get
                Return m_AverageAnnualMileage
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_AverageAnnualMileage, value, "AverageAnnualMileage", True)
            End Set
        End Property

        Public Property RecentAverageMileage As String
            Get
                Return m_RecentAverageMileage
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_RecentAverageMileage, value, "RecentAverageMileage", True)
            End Set
        End Property

        Public Property AnnualMileageEstimate As String
            Get
                Return m_AnnualMileageEstimate
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_AnnualMileageEstimate, value, "AnnualMileageEstimate", True)
            End Set
        End Property

        Public Property CustomRecentAnnualMileage As String
            Get
                Return m_CustomRecentAnnualMileage
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_CustomRecentAnnualMileage, value, "CustomRecentAnnualMileage", True)
            End Set
        End Property

        Public Property CustomAverageAnnualMileage As String
            Get
                Return m_CustomAverageAnnualMileage
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_CustomAverageAnnualMileage, value, "CustomAverageAnnualMileage", True)
            End Set
        End Property

        Public Property CustomAnnualMileage As String
            Get
                Return m_CustomAnnualMileage
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_CustomAnnualMileage, value, "CustomAnnualMileage", True)
            End Set
        End Property

        Public Property ModeledAnnualMileage As String
            Get
                Return m_ModeledAnnualMileage
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_ModeledAnnualMileage, value, "ModeledAnnualMileage", True)
            End Set
        End Property

        Public Property CurrentOwnershipType As String
            Get
                Return m_CurrentOwnershipType
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_CurrentOwnershipType, value, "CurrentOwnershipType", True)
            End Set
        End Property

        Public Property AllOwnershipTypes As String
            Get
                Return m_AllOwnershipTypes
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_AllOwnershipTypes, value, "AllOwnershipTypes", True)
            End Set
        End Property

        Public Property HistoryBased1Retail As String
            Get
                Return m_HistoryBased1Retail
            End Get

            Set(ByVal value As String)

                SetFieldValue(Of String)(m_HistoryBased1Retail, value, "HistoryBased1Retail", True)
            End Set
        End Property

        ''' <summary>
        ''' The list fields carry DataMember but no DataField attribute, unlike the scalar fields
        ''' above. A list that has never been read stays Nothing and is left out of the payload.
        ''' Once its getter has run, an empty list exists and is written as an empty member.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CarfaxTransmissionTitleBrandComponent", EmitDefaultValue:=False)>
        Protected m_CarfaxTransmissionTitleBrandComponent As InsCollection(Of CarfaxTransmissionTitleBrandComponent)
        ''' <summary>
        ''' The list is made on first read so callers can add to it without a null check. That
        ''' assignment goes straight to the field and does not pass through SetFieldValue. The other
        ''' five list properties below follow the same pattern.
        ''' </summary>
        Public Property CarfaxTransmissionTitleBrandComponent As InsCollection(Of CarfaxTransmissionTitleBrandComponent)
            Get
                ' Only a Nothing field is replaced. A list assigned through the setter, or
                ' received in a payload, is returned as is.
                If m_CarfaxTransmissionTitleBrandComponent Is Nothing Then
                    m_CarfaxTransmissionTitleBrandComponent = New InsCollection(Of CarfaxTransmissionTitleBrandComponent)
                End If

                Return m_CarfaxTransmissionTitleBrandComponent
            End Get

            Set(ByVal value As InsCollection(Of CarfaxTransmissionTitleBrandComponent))

                ' Every list setter passes False as the last argument to SetFieldValue, while
                ' every scalar setter in this class passes True. Keep that split when adding a
                ' member.
                SetFieldValue(Of InsCollection(Of CarfaxTransmissionTitleBrandComponent))(m_CarfaxTransmissionTitleBrandComponent, value, "CarfaxTransmissionTitleBrandComponent", False)
            End Set
        End Property
        ''' <summary>
        ''' None of the serialization hooks touch the list fields. A list missing from an incoming
        ''' payload therefore stays Nothing after OnDeserializedMethod, until this getter creates an
        ''' empty one.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CarfaxTitleTransferDates", EmitDefaultValue:=False)>
        Protected m_CarfaxTitleTransferDates As InsCollection(Of CarfaxTitleTransferDate)

        ''' <summary>
        ''' The getter returns the live list, not a copy. Items added or removed by a caller change
        ''' this object's list directly.
        ''' </summary>
        Public Property CarfaxTitleTransferDates As InsCollection(Of CarfaxTitleTransferDate)
            Get
                If m_CarfaxTitleTransferDates Is Nothing Then
                    m_CarfaxTitleTransferDates = New InsCollection(Of CarfaxTitleTransferDate)
                End If

                Return m_CarfaxTitleTransferDates
            End Get

            Set(ByVal value As InsCollection(Of CarfaxTitleTransferDate))

                ' Replacing the list here swaps the whole collection. Code that still holds the
                ' old list keeps a reference to a collection this object no longer uses.
                SetFieldValue(Of InsCollection(Of CarfaxTitleTransferDate))(m_CarfaxTitleTransferDates, value, "CarfaxTitleTransferDates", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="CarfaxStolenVehicles", EmitDefaultValue:=False)>
        Protected m_CarfaxStolenVehicles As InsCollection(Of CarfaxStolenVehicle)

        Public Property CarfaxStolenVehicles As InsCollection(Of CarfaxStolenVehicle)
            Get
                If m_CarfaxStolenVehicles Is Nothing Then
                    m_CarfaxStolenVehicles = New InsCollection(Of CarfaxStolenVehicle)
                End If

                Return m_CarfaxStolenVehicles
            End Get

            Set(ByVal value As InsCollection(Of CarfaxStolenVehicle))

                SetFieldValue(Of InsCollection(Of CarfaxStolenVehicle))(m_CarfaxStolenVehicles, value, "CarfaxStolenVehicles", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="CarfaxSevereAccidents", EmitDefaultValue:=False)>
        Protected m_CarfaxSevereAccidents As InsCollection(Of CarfaxSevereAccident)

        ''' <summary>
        ''' This getter creates the list on first read, the same as the other list getters.
        ''' </summary>
        Public Property CarfaxSevereAccidents As InsCollection(Of CarfaxSevereAccident)
            Get
                If m_CarfaxSevereAccidents Is Nothing Then
                    m_CarfaxSevereAccidents = New InsCollection(Of CarfaxSevereAccident)
                End If

                Return m_CarfaxSevereAccidents
            End Get

            Set(ByVal value As InsCollection(Of CarfaxSevereAccident))

                SetFieldValue(Of InsCollection(Of CarfaxSevereAccident))(m_CarfaxSevereAccidents, value, "CarfaxSevereAccidents", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="CarfaxPotentialDamages", EmitDefaultValue:=False)>
        Protected m_CarfaxPotentialDamages As InsCollection(Of CarfaxPotentialDamage)

        Public Property CarfaxPotentialDamages As InsCollection(Of CarfaxPotentialDamage)
            Get
                If m_CarfaxPotentialDamages Is Nothing Then
                    m_CarfaxPotentialDamages = New InsCollection(Of CarfaxPotentialDamage)
                End If

                Return m_CarfaxPotentialDamages
            End Get

            Set(ByVal value As InsCollection(Of CarfaxPotentialDamage))

                SetFieldValue(Of InsCollection(Of CarfaxPotentialDamage))(m_CarfaxPotentialDamages, value, "CarfaxPotentialDamages", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="CarfaxGovernmentOdometerReadings", EmitDefaultValue:=False)>
        Protected m_CarfaxGovernmentOdometerReadings As InsCollection(Of CarfaxGovernmentOdometerReading)

        ''' <summary>
        ''' The government odometer readings list has no link to the odometer text fields above.
        ''' Neither one is built from the other in this class.
        ''' </summary>
        Public Property CarfaxGovernmentOdometerReadings As InsCollection(Of CarfaxGovernmentOdometerReading)
            Get
                If m_CarfaxGovernmentOdometerReadings Is Nothing Then
                    m_CarfaxGovernmentOdometerReadings = New InsCollection(Of CarfaxGovernmentOdometerReading)
                End If

                Return m_CarfaxGovernmentOdometerReadings
            End Get

            Set(ByVal value As InsCollection(Of CarfaxGovernmentOdometerReading))

                SetFieldValue(Of InsCollection(Of CarfaxGovernmentOdometerReading))(m_CarfaxGovernmentOdometerReadings, value, "CarfaxGovernmentOdometerReadings", False)
            End Set
        End Property


#End Region

#Region " Children "

        ''' <summary>
        ''' The table holds delegates, so it is left out of the Serializable form of the object.
        ''' After deserialization the field is Nothing, and the Children getter builds a new table
        ''' on first use.
        ''' </summary>
        <System.NonSerialized()>
        Private m_Children As Children(Of CarfaxTransmission)

        ''' <summary>
        ''' Built once per instance and then cached. It starts from MyBase.Children, so the base
        ''' class's entries are kept, and it adds the six lists by name, each with a getter and a
        ''' setter. The setters go through the properties, so replacing a list through this table
        ''' takes the same SetFieldValue path as assigning it directly.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                ' Building the table depends only on MyBase.Children and the six lists. It does
                ' not read any scalar field, so it can run at any point in the object's life,
                ' including right after deserialization.
                If m_Children Is Nothing Then
                    ' MyBase.Children is read while building this table, so the base class's own
                    ' table exists before any entry here is added.
                    m_Children = New Children(Of CarfaxTransmission)(MyBase.Children)

                    ' Each name string matches its property name and the name that property passes
                    ' to SetFieldValue. This first one is singular while the other five are
                    ' plural, because the property itself is named that way. Keep all three in
                    ' step if a property is renamed.
                    m_Children.Add(Of InsCollection(Of CarfaxTransmissionTitleBrandComponent))("CarfaxTransmissionTitleBrandComponent",
                                   Function(x) x.CarfaxTransmissionTitleBrandComponent,
                                   Sub(x, y) x.CarfaxTransmissionTitleBrandComponent = y)
                    ' The getter lambda reads through the property. Asking the table for a list
                    ' that does not exist yet therefore creates an empty one, just as a direct
                    ' property read would.
                    m_Children.Add(Of InsCollection(Of CarfaxTitleTransferDate))("CarfaxTitleTransferDates",
                                   Function(x) x.CarfaxTitleTransferDates,
                                   Sub(x, y) x.CarfaxTitleTransferDates = y)
                    ' The lambdas take the instance as x and do not capture Me. Each entry
                    ' describes how to reach the list on whatever CarfaxTransmission it is given.
                    m_Children.Add(Of InsCollection(Of CarfaxStolenVehicle))("CarfaxStolenVehicles",
                                   Function(x) x.CarfaxStolenVehicles,
                                   Sub(x, y) x.CarfaxStolenVehicles = y)
                    ' Each Add call's type argument must match the property's type, or the lambdas
                    ' will not compile. Adding a seventh list therefore needs a field, a property
                    ' and an Add call here, all using the same type.
                    m_Children.Add(Of InsCollection(Of CarfaxSevereAccident))("CarfaxSevereAccidents",
                                   Function(x) x.CarfaxSevereAccidents,
                                   Sub(x, y) x.CarfaxSevereAccidents = y)
                    m_Children.Add(Of InsCollection(Of CarfaxPotentialDamage))("CarfaxPotentialDamages",
                                   Function(x) x.CarfaxPotentialDamages,
                                   Sub(x, y) x.CarfaxPotentialDamages = y)
                    ' This is the last list entry. Any new child list belongs after it, inside the
                    ' If block, so that it is also added only once per instance.
                    m_Children.Add(Of InsCollection(Of CarfaxGovernmentOdometerReading))("CarfaxGovernmentOdometerReadings",
                                   Function(x) x.CarfaxGovernmentOdometerReadings,
                                   Sub(x, y) x.CarfaxGovernmentOdometerReadings = y)
                End If

                ' Later reads return the cached table, so the six entries are added only once per
                ' instance.
                Return m_Children
            End Get
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Runs just before the object is written. For a String, EmitDefaultValue:=False skips only
        ''' Nothing, not "", so blank text would still be written unless it is first set to Nothing
        ''' here. Dates are handled the same way through their own empty and nothing states. The
        ''' object is changed in place, and OnSerializedMethod restores it once writing finishes, so
        ''' callers see the Nothing values only while the serializer is working.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Overloads Sub OnSerializingMethod(context As StreamingContext)
            ' The test is IsNullOrWhiteSpace, so a value of "   " counts as blank. It becomes
            ' Nothing here and String.Empty in OnSerializedMethod, which means serializing the
            ' object also changes the value held in memory from "   " to "".
            If String.IsNullOrWhiteSpace(m_ExportXML) Then
                ' For example, an ExportXML value made only of a tab and a space is whitespace, so
                ' it becomes Nothing and no ExportXML element is written. A value holding any
                ' visible character is left alone.
                m_ExportXML = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ImportXML) Then
                m_ImportXML = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ErrorDescription) Then
                m_ErrorDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Vin) Then
                m_Vin = Nothing
            End If
            ' Dates are checked with InsDateTime's IsEmpty and put into the nothing state with
            ' SetToNothing. The call is made on the field itself, so the value the serializer
            ' reads is the one changed. Each check here stands alone, so their order does not
            ' matter; the date checks are not in declaration order.
            If m_SentDate.IsEmpty Then
                ' An empty SentDate is switched to its nothing state, so the serializer skips
                ' SentDate. A date holding a value fails IsEmpty, is left alone, and is written.
                m_SentDate.SetToNothing()
            End If
            If m_ReceivedDate.IsEmpty Then
                m_ReceivedDate.SetToNothing()
            End If
            ' These checks read and write the fields directly, not the properties. SetFieldValue
            ' is never called for these temporary changes, so whatever it does on an assignment
            ' does not happen here.
            If String.IsNullOrWhiteSpace(m_Make) Then
                m_Make = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Model) Then
                m_Model = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_BodyStyle) Then
                m_BodyStyle = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Engine) Then
                m_Engine = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_GrossVehicleWeight) Then
                m_GrossVehicleWeight = Nothing
            End If
            If m_LastOwnerAcquisitionDate.IsEmpty Then
                m_LastOwnerAcquisitionDate.SetToNothing()
            End If
            If String.IsNullOrWhiteSpace(m_LastOwnerTitlingState) Then
                m_LastOwnerTitlingState = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_TitleNumber) Then
                m_TitleNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LastOwnerCity) Then
                m_LastOwnerCity = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LastOwnerState) Then
                m_LastOwnerState = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LastOwnerZipCode) Then
                m_LastOwnerZipCode = Nothing
            End If
            ' For example, "0" is not whitespace, so an odometer text of "0" is written to the
            ' payload, while an empty or whitespace-only value is dropped.
            If String.IsNullOrWhiteSpace(m_EstimatedCurrentOdometer) Then
                m_EstimatedCurrentOdometer = Nothing
            End If
            If m_ForSaleDate.IsEmpty Then
                m_ForSaleDate.SetToNothing()
            End If
            If String.IsNullOrWhiteSpace(m_LastOwnershipDays) Then
                m_LastOwnershipDays = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LienHolderName) Then
                m_LienHolderName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FirstBrandedTitleState) Then
                m_FirstBrandedTitleState = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LastBrandedTitleState) Then
                m_LastBrandedTitleState = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_TotalOdometerReadings36Months) Then
                m_TotalOdometerReadings36Months = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_TotalOdometerReadings) Then
                m_TotalOdometerReadings = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AverageAnnualMileage) Then
                m_AverageAnnualMileage = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_RecentAverageMileage) Then
                m_RecentAverageMileage = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AnnualMileageEstimate) Then
                m_AnnualMileageEstimate = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CustomRecentAnnualMileage) Then
                m_CustomRecentAnnualMileage = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CustomAverageAnnualMileage) Then
                m_CustomAverageAnnualMileage = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CustomAnnualMileage) Then
                m_CustomAnnualMileage = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CurrentOwnershipType) Then
                m_CurrentOwnershipType = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AllOwnershipTypes) Then
                m_AllOwnershipTypes = Nothing
            End If
            ' The remaining date checks use the same IsEmpty and SetToNothing pair as SentDate. A
            ' date that is not empty keeps its value and is written.
            If m_LastCPODate.IsEmpty Then
                m_LastCPODate.SetToNothing()
            End If
            If m_LastOwnerLienDate.IsEmpty Then
                m_LastOwnerLienDate.SetToNothing()
            End If
            If m_FirstRepossessedDate.IsEmpty Then
                m_FirstRepossessedDate.SetToNothing()
            End If
            If m_LastRepossessedDate.IsEmpty Then
                m_LastRepossessedDate.SetToNothing()
            End If
            If m_FirstSevereProblemDate.IsEmpty Then
                m_FirstSevereProblemDate.SetToNothing()
            End If
            If m_LastSevereProblemDate.IsEmpty Then
                m_LastSevereProblemDate.SetToNothing()
            End If
            If m_FirstBrandedTitleDate.IsEmpty Then
                m_FirstBrandedTitleDate.SetToNothing()
            End If
            If m_LastBrandedTitleDate.IsEmpty Then
                m_LastBrandedTitleDate.SetToNothing()
            End If
            If m_FirstSevereAccidentDate.IsEmpty Then
                m_FirstSevereAccidentDate.SetToNothing()
            End If
            If m_LastSevereAccidentDate.IsEmpty Then
                m_LastSevereAccidentDate.SetToNothing()
            End If
            If m_FirstStolenVehicleDate.IsEmpty Then
                m_FirstStolenVehicleDate.SetToNothing()
            End If
            If m_LastStolenVehicleDate.IsEmpty Then
                m_LastStolenVehicleDate.SetToNothing()
            End If
            If m_FirstPotentialDamageDate.IsEmpty Then
                m_FirstPotentialDamageDate.SetToNothing()
            End If
            If m_LastPotentialDamageDate.IsEmpty Then
                ' This is the last change made before writing. From here until OnSerializedMethod
                ' runs, the blank fields handled above hold Nothing or the nothing date state.
                m_LastPotentialDamageDate.SetToNothing()
            End If


        End Sub

        ''' <summary>
        ''' Runs after writing has finished, on the same instance OnSerializingMethod changed. It
        ''' turns the Nothing strings back into String.Empty and the nothing dates back into empty
        ''' ones, so properties read after serialization keep returning non-Nothing values as
        ''' before. A field tidied in OnSerializingMethod needs a matching restore here and in
        ''' OnDeserializedMethod, or it can stay Nothing after a round trip.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Overloads Sub OnSerializedMethod(context As StreamingContext)
            ' Only a field that is Nothing is reset, so a string holding text passes through
            ' unchanged.
            If m_ExportXML Is Nothing Then
                ' For example, an ExportXML that was "" before writing became Nothing in
                ' OnSerializingMethod and is "" again here. An ExportXML of "abc" was never
                ' changed, so this check skips it.
                m_ExportXML = String.Empty
            End If

            If m_ImportXML Is Nothing Then
                m_ImportXML = String.Empty
            End If

            If m_ErrorDescription Is Nothing Then
                m_ErrorDescription = String.Empty
            End If

            If m_Vin Is Nothing Then
                m_Vin = String.Empty
            End If

            ' IsNothing is the counterpart of SetToNothing in OnSerializingMethod. Only dates left
            ' in that state move back to empty; dates holding a value pass through unchanged.
            If m_SentDate.IsNothing Then
                ' Only dates in the nothing state are reset. A date that held a value before
                ' writing was never changed, so it stays as it was.
                m_SentDate.SetToEmpty()
            End If

            If m_ReceivedDate.IsNothing Then
                m_ReceivedDate.SetToEmpty()
            End If

            ' Like every restore here, this writes the field directly and bypasses SetFieldValue,
            ' matching the way OnSerializingMethod changed it.
            If m_Make Is Nothing Then
                m_Make = String.Empty
            End If

            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If

            If m_BodyStyle Is Nothing Then
                m_BodyStyle = String.Empty
            End If

            If m_Engine Is Nothing Then
                m_Engine = String.Empty
            End If

            If m_GrossVehicleWeight Is Nothing Then
                m_GrossVehicleWeight = String.Empty
            End If

            If m_LastOwnerAcquisitionDate.IsNothing Then
                m_LastOwnerAcquisitionDate.SetToEmpty()
            End If

            If m_LastOwnerTitlingState Is Nothing Then
                m_LastOwnerTitlingState = String.Empty
            End If

            If m_TitleNumber Is Nothing Then
                m_TitleNumber = String.Empty
            End If

            If m_LastOwnerCity Is Nothing Then
                m_LastOwnerCity = String.Empty
            End If

            If m_LastOwnerState Is Nothing Then
                m_LastOwnerState = String.Empty
            End If

            If m_LastOwnerZipCode Is Nothing Then
                m_LastOwnerZipCode = String.Empty
            End If

            If m_EstimatedCurrentOdometer Is Nothing Then
                m_EstimatedCurrentOdometer = String.Empty
            End If

            If m_ForSaleDate.IsNothing Then
                m_ForSaleDate.SetToEmpty()
            End If

            If m_LastOwnershipDays Is Nothing Then
                m_LastOwnershipDays = String.Empty
            End If

            If m_LienHolderName Is Nothing Then
                m_LienHolderName = String.Empty
            End If

            If m_FirstBrandedTitleState Is Nothing Then
                m_FirstBrandedTitleState = String.Empty
            End If

            If m_LastBrandedTitleState Is Nothing Then
                m_LastBrandedTitleState = String.Empty
            End If

            If m_TotalOdometerReadings36Months Is Nothing Then
                m_TotalOdometerReadings36Months = String.Empty
            End If

            If m_TotalOdometerReadings Is Nothing Then
                m_TotalOdometerReadings = String.Empty
            End If

            If m_AverageAnnualMileage Is Nothing Then
                m_AverageAnnualMileage = String.Empty
            End If

            If m_RecentAverageMileage Is Nothing Then
                m_RecentAverageMileage = String.Empty
            End If

            If m_AnnualMileageEstimate Is Nothing Then
                m_AnnualMileageEstimate = String.Empty
            End If

            If m_CustomRecentAnnualMileage Is Nothing Then
                m_CustomRecentAnnualMileage = String.Empty
            End If

            If m_CustomAverageAnnualMileage Is Nothing Then
                m_CustomAverageAnnualMileage = String.Empty
            End If

            If m_CustomAnnualMileage Is Nothing Then
                m_CustomAnnualMileage = String.Empty
            End If

            If m_CurrentOwnershipType Is Nothing Then
                m_CurrentOwnershipType = String.Empty
            End If

            If m_AllOwnershipTypes Is Nothing Then
                m_AllOwnershipTypes = String.Empty
            End If

            If m_LastCPODate.IsNothing Then
                m_LastCPODate.SetToEmpty()
            End If

            If m_LastOwnerLienDate.IsNothing Then
                m_LastOwnerLienDate.SetToEmpty()
            End If

            If m_FirstRepossessedDate.IsNothing Then
                m_FirstRepossessedDate.SetToEmpty()
            End If

            If m_LastRepossessedDate.IsNothing Then
                m_LastRepossessedDate.SetToEmpty()
            End If

            If m_FirstSevereProblemDate.IsNothing Then
                m_FirstSevereProblemDate.SetToEmpty()
            End If

            If m_LastSevereProblemDate.IsNothing Then
                m_LastSevereProblemDate.SetToEmpty()
            End If

            If m_FirstBrandedTitleDate.IsNothing Then
                m_FirstBrandedTitleDate.SetToEmpty()
            End If

            If m_LastBrandedTitleDate.IsNothing Then
                m_LastBrandedTitleDate.SetToEmpty()
            End If

            If m_FirstSevereAccidentDate.IsNothing Then
                m_FirstSevereAccidentDate.SetToEmpty()
            End If

            If m_LastSevereAccidentDate.IsNothing Then
                m_LastSevereAccidentDate.SetToEmpty()
            End If

            If m_FirstStolenVehicleDate.IsNothing Then
                m_FirstStolenVehicleDate.SetToEmpty()
            End If

            If m_LastStolenVehicleDate.IsNothing Then
                m_LastStolenVehicleDate.SetToEmpty()
            End If

            If m_FirstPotentialDamageDate.IsNothing Then
                m_FirstPotentialDamageDate.SetToEmpty()
            End If

            If m_LastPotentialDamageDate.IsNothing Then
                m_LastPotentialDamageDate.SetToEmpty()
            End If

            ' ModeledAnnualMileage and HistoryBased1Retail are restored after the dates here, so
            ' this method does not follow declaration order. As in the other hooks, each check
            ' stands alone and the order has no effect.
            If m_ModeledAnnualMileage Is Nothing Then
                m_ModeledAnnualMileage = String.Empty
            End If

            If m_HistoryBased1Retail Is Nothing Then
                ' This is the last restore after writing. Once this method returns, every text
                ' field it covers is non-Nothing again and every date it covers is out of the
                ' nothing state.
                m_HistoryBased1Retail = String.Empty
            End If


        End Sub

        ''' <summary>
        ''' Runs after an incoming payload has been read. DataContractSerializer does not call
        ''' constructors or run field initializers, so any member missing from the payload arrives
        ''' as Nothing instead of the String.Empty its declaration gives. Since OnSerializingMethod
        ''' leaves blank text out of the payload, a sender's "" always arrives this way. This method
        ''' puts back the same defaults that OnSerializedMethod does, so a received object reads
        ''' like a newly created one for these fields.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Overloads Sub OnDeserializedMethod(context As StreamingContext)
            ' The fields restored here match OnSerializedMethod one for one. A field added to one
            ' list belongs in the other as well.
            If m_ExportXML Is Nothing Then
                ' A payload with an empty ExportXML element arrives as "", and one without the
                ' element arrives as Nothing and is set to "" here. Either way, the getter then
                ' returns "".
                m_ExportXML = String.Empty
            End If

            If m_ImportXML Is Nothing Then
                m_ImportXML = String.Empty
            End If

            If m_ErrorDescription Is Nothing Then
                m_ErrorDescription = String.Empty
            End If

            If m_Vin Is Nothing Then
                ' A VIN sent with text arrives with that text and is left alone. Only a missing
                ' VIN is turned into String.Empty.
                m_Vin = String.Empty
            End If

            ' A date found in the nothing state after reading is moved to empty, matching what
            ' OnSerializedMethod does for the sender's own copy.
            If m_SentDate.IsNothing Then
                ' This is the same IsNothing and SetToEmpty pair used in OnSerializedMethod,
                ' applied here to the receiver's freshly read copy.
                m_SentDate.SetToEmpty()
            End If

            If m_ReceivedDate.IsNothing Then
                m_ReceivedDate.SetToEmpty()
            End If

            If m_Make Is Nothing Then
                m_Make = String.Empty
            End If

            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If

            If m_BodyStyle Is Nothing Then
                m_BodyStyle = String.Empty
            End If

            If m_Engine Is Nothing Then
                m_Engine = String.Empty
            End If

            If m_GrossVehicleWeight Is Nothing Then
                m_GrossVehicleWeight = String.Empty
            End If

            If m_LastOwnerAcquisitionDate.IsNothing Then
                m_LastOwnerAcquisitionDate.SetToEmpty()
            End If

            If m_LastOwnerTitlingState Is Nothing Then
                m_LastOwnerTitlingState = String.Empty
            End If

            If m_TitleNumber Is Nothing Then
                m_TitleNumber = String.Empty
            End If

            If m_LastOwnerCity Is Nothing Then
                m_LastOwnerCity = String.Empty
            End If

            If m_LastOwnerState Is Nothing Then
                m_LastOwnerState = String.Empty
            End If

            If m_LastOwnerZipCode Is Nothing Then
                m_LastOwnerZipCode = String.Empty
            End If

            If m_EstimatedCurrentOdometer Is Nothing Then
                ' The odometer text is restored only when it is Nothing. Text that arrived, such
                ' as "45000", is kept exactly as received.
                m_EstimatedCurrentOdometer = String.Empty
            End If

            If m_ForSaleDate.IsNothing Then
                m_ForSaleDate.SetToEmpty()
            End If

            If m_LastOwnershipDays Is Nothing Then
                m_LastOwnershipDays = String.Empty
            End If

            If m_LienHolderName Is Nothing Then
                m_LienHolderName = String.Empty
            End If

            If m_FirstBrandedTitleState Is Nothing Then
                m_FirstBrandedTitleState = String.Empty
            End If

            If m_LastBrandedTitleState Is Nothing Then
                m_LastBrandedTitleState = String.Empty
            End If

            If m_TotalOdometerReadings36Months Is Nothing Then
                m_TotalOdometerReadings36Months = String.Empty
            End If

            If m_TotalOdometerReadings Is Nothing Then
                m_TotalOdometerReadings = String.Empty
            End If

            If m_AverageAnnualMileage Is Nothing Then
                m_AverageAnnualMileage = String.Empty
            End If

            If m_RecentAverageMileage Is Nothing Then
                m_RecentAverageMileage = String.Empty
            End If

            If m_AnnualMileageEstimate Is Nothing Then
                m_AnnualMileageEstimate = String.Empty
            End If

            If m_CustomRecentAnnualMileage Is Nothing Then
                m_CustomRecentAnnualMileage = String.Empty
            End If

            If m_CustomAverageAnnualMileage Is Nothing Then
                m_CustomAverageAnnualMileage = String.Empty
            End If

            If m_CustomAnnualMileage Is Nothing Then
                m_CustomAnnualMileage = String.Empty
            End If

            If m_CurrentOwnershipType Is Nothing Then
                m_CurrentOwnershipType = String.Empty
            End If

            If m_AllOwnershipTypes Is Nothing Then
                m_AllOwnershipTypes = String.Empty
            End If

            If m_LastCPODate.IsNothing Then
                ' The remaining dates are restored the same way, one at a time, each independent
                ' of the others.
                m_LastCPODate.SetToEmpty()
            End If

            If m_LastOwnerLienDate.IsNothing Then
                m_LastOwnerLienDate.SetToEmpty()
            End If

            If m_FirstRepossessedDate.IsNothing Then
                m_FirstRepossessedDate.SetToEmpty()
            End If

            If m_LastRepossessedDate.IsNothing Then
                m_LastRepossessedDate.SetToEmpty()
            End If

            If m_FirstSevereProblemDate.IsNothing Then
                m_FirstSevereProblemDate.SetToEmpty()
            End If

            If m_LastSevereProblemDate.IsNothing Then
                m_LastSevereProblemDate.SetToEmpty()
            End If

            If m_FirstBrandedTitleDate.IsNothing Then
                m_FirstBrandedTitleDate.SetToEmpty()
            End If

            If m_LastBrandedTitleDate.IsNothing Then
                m_LastBrandedTitleDate.SetToEmpty()
            End If

            If m_FirstSevereAccidentDate.IsNothing Then
                m_FirstSevereAccidentDate.SetToEmpty()
            End If

            If m_LastSevereAccidentDate.IsNothing Then
                m_LastSevereAccidentDate.SetToEmpty()
            End If

            If m_FirstStolenVehicleDate.IsNothing Then
                m_FirstStolenVehicleDate.SetToEmpty()
            End If

            If m_LastStolenVehicleDate.IsNothing Then
                m_LastStolenVehicleDate.SetToEmpty()
            End If

            If m_FirstPotentialDamageDate.IsNothing Then
                m_FirstPotentialDamageDate.SetToEmpty()
            End If

            If m_LastPotentialDamageDate.IsNothing Then
                m_LastPotentialDamageDate.SetToEmpty()
            End If

            If m_ModeledAnnualMileage Is Nothing Then
                m_ModeledAnnualMileage = String.Empty
            End If

            If m_HistoryBased1Retail Is Nothing Then
                ' This is the last restore after reading. Int32 and Boolean fields need none,
                ' because an absent member already reads as zero or False. The list fields and the
                ' Children table are not touched here; each is rebuilt by its own getter on first
                ' read.
                m_HistoryBased1Retail = String.Empty
            End If

        End Sub

#End Region

    End Class

End Namespace
