' Models one PR01 current-carrier record as a serializable data contract: policy, vehicle,
' location and property fields, optional attached SP01, VR01, PC01 and FL01 records, and
' collections of coverages and FR01 records. ToString renders the record as one fixed-width line,
' fitting each field to its slot and expanding coverage entries in place. Most setters go through
' the inherited SetFieldValue, and Children exposes the attached records and collections by name
' through getter and setter lambdas. Three serialization callbacks turn blank strings and empty
' dates into Nothing before writing, then restore them after writing and after reading.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <KnownType(GetType(CurrentCarrierCoverage))> _
    <KnownType(GetType(CurrentCarrierVR01))> _
    <KnownType(GetType(CurrentCarrierPC01))> _
    <KnownType(GetType(CurrentCarrierFL01))> _
    Partial Public Class CurrentCarrierPR01
        Inherits InsObject
#Region "Member Variables"
        ''' <summary>
        ''' ToString writes this value as its first four characters. It has no setter and none of
        ''' the callbacks touch it, so only deserialization can give it another value.
        ''' </summary>
        <DataMember(Name:="RecordCode", EmitDefaultValue:=False)> Private m_RecordCode As String = "PR01"
        <DataMember(Name:="ContributingCompanyAMBestNumber", EmitDefaultValue:=False)> Private m_ContributingCompanyAMBestNumber As String = String.Empty
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String = String.Empty
        <DataMember(Name:="InsuranceType", EmitDefaultValue:=False)> Private m_InsuranceType As String = String.Empty
        ''' <summary>
        ''' The two InsDateTime fields are normalized in the callbacks through IsEmpty/SetToNothing
        ''' and IsNothing/SetToEmpty rather than String.Empty, and ToString formats them as
        ''' yyyyMMdd.
        ''' </summary>
        <DataMember(Name:="ChangeEffectiveDate", EmitDefaultValue:=False)> Private m_ChangeEffectiveDate As InsDateTime
        <DataMember(Name:="VIN", EmitDefaultValue:=False)> Private m_VIN As String = String.Empty
        <DataMember(Name:="VehicleModelYear", EmitDefaultValue:=False)> Private m_VehicleModelYear As String = String.Empty
        <DataMember(Name:="VehicleMake", EmitDefaultValue:=False)> Private m_VehicleMake As String = String.Empty
        <DataMember(Name:="VehicleModel", EmitDefaultValue:=False)> Private m_VehicleModel As String = String.Empty
        <DataMember(Name:="LocationAddressHouseNumber", EmitDefaultValue:=False)> Private m_LocationAddressHouseNumber As String = String.Empty
        <DataMember(Name:="LocationAddressStreetName", EmitDefaultValue:=False)> Private m_LocationAddressStreetName As String = String.Empty
        <DataMember(Name:="LocationAddressAptNumber", EmitDefaultValue:=False)> Private m_LocationAddressAptNumber As String = String.Empty
        <DataMember(Name:="LocationAddressCity", EmitDefaultValue:=False)> Private m_LocationAddressCity As String = String.Empty
        <DataMember(Name:="LocationAddressState", EmitDefaultValue:=False)> Private m_LocationAddressState As String = String.Empty
        <DataMember(Name:="LocationAddressZIPCode", EmitDefaultValue:=False)> Private m_LocationAddressZIPCode As String = String.Empty
        <DataMember(Name:="LocationAddressZIPCode4", EmitDefaultValue:=False)> Private m_LocationAddressZIPCode4 As String = String.Empty
        <DataMember(Name:="BusinessUseIndicator", EmitDefaultValue:=False)> Private m_BusinessUseIndicator As String = String.Empty
        <DataMember(Name:="PropertyIdentifier", EmitDefaultValue:=False)> Private m_PropertyIdentifier As String = String.Empty
        <DataMember(Name:="LocationNumber", EmitDefaultValue:=False)> Private m_LocationNumber As String = String.Empty
        <DataMember(Name:="LeasedVehicle", EmitDefaultValue:=False)> Private m_LeasedVehicle As String = String.Empty
        <DataMember(Name:="PropertyCancellationIndicator", EmitDefaultValue:=False)> Private m_PropertyCancellationIndicator As String = String.Empty
        <DataMember(Name:="PropertyCancellationDate", EmitDefaultValue:=False)> Private m_PropertyCancellationDate As InsDateTime
        <DataMember(Name:="PropertyType", EmitDefaultValue:=False)> Private m_PropertyType As String = String.Empty
        <DataMember(Name:="FormNumber", EmitDefaultValue:=False)> Private m_FormNumber As String = String.Empty
        <DataMember(Name:="OtherSerialNumber", EmitDefaultValue:=False)> Private m_OtherSerialNumber As String = String.Empty
        <DataMember(Name:="OtherMake", EmitDefaultValue:=False)> Private m_OtherMake As String = String.Empty
        <DataMember(Name:="OtherModel", EmitDefaultValue:=False)> Private m_OtherModel As String = String.Empty
        <DataMember(Name:="OtherYear", EmitDefaultValue:=False)> Private m_OtherYear As String = String.Empty
        ''' <summary>
        ''' The attached sub-records are Protected, so derived classes can reach them. Their public
        ''' setters assign directly instead of calling SetFieldValue, and each one is registered by
        ''' name in Children.
        ''' </summary>
        <DataMember(Name:="SP01Record", EmitDefaultValue:=False)> Protected m_SP01Record As CurrentCarrierSP01
        <DataMember(Name:="VR01Record", EmitDefaultValue:=False)> Protected m_VR01Record As CurrentCarrierVR01
        <DataMember(Name:="PC01Record", EmitDefaultValue:=False)> Protected m_PC01Record As CurrentCarrierPC01
        <DataMember(Name:="FL01Record", EmitDefaultValue:=False)> Protected m_FL01Record As CurrentCarrierFL01

        ''' <summary>
        ''' This is a lazily built child registry. It is NonSerialized and has no DataMember, so it
        ''' is never written out, and a deserialized object rebuilds it on its first read of
        ''' Children.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of CurrentCarrierPR01)
#End Region

        ''' <summary>
        ''' Each value goes through common.SafeValue, is trimmed, is cut with Left to its slot width
        ''' and is then padded: text slots get spaces on the right and numeric-looking slots get
        ''' zeros on the left. With no coverages the line is 469 characters plus CrLf, which matches
        ''' the position comments. Every coverage adds characters in the two loops below and shifts
        ''' each later field to the right.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim returnValue As New System.Text.StringBuilder

            returnValue.Append(RecordCode)      '1-4
            ' The value is zero-padded on the left, so 123 becomes 00123. A longer value such as
            ' 1234567 is cut to 12345, because Left keeps only the first five characters.
            returnValue.Append(Left(common.SafeValue(ContributingCompanyAMBestNumber).Trim(), 5).PadLeft(5, "0"c))      '5-9
            ' In a text slot, " AB123 " is trimmed to AB123 and padded with 15 spaces to fill 20
            ' characters. A longer value is silently truncated to its first 20 characters.
            returnValue.Append(Left(common.SafeValue(PolicyNumber).Trim(), 20).PadRight(20, " "c))      '10-29
            returnValue.Append(Left(common.SafeValue(InsuranceType).Trim(), 2).PadRight(2, " "c))      '30-31
            ' The formatted date always fills eight characters. A date whose text is 18000101 is
            ' written as 00000000 instead.
            returnValue.Append(Replace(ChangeEffectiveDate.ToString("yyyyMMdd"), "18000101", "00000000"))      '32-39
            returnValue.Append(Left(common.SafeValue(VIN).Trim(), 25).PadRight(25, " "c))      '40-64
            ' A blank model year becomes four spaces rather than 0000. OtherYear below has no such
            ' branch, so a blank OtherYear becomes 0000.
            If common.SafeValue(VehicleModelYear).Trim() = "" Then
                returnValue.Append(Space(4))
            Else
                returnValue.Append(Left(common.SafeValue(VehicleModelYear).Trim(), 4).PadLeft(4, "0"c))      '65-68
            End If
            returnValue.Append(Left(common.SafeValue(VehicleMake).Trim(), 20).PadRight(20, " "c))      '69-88
            returnValue.Append(Left(common.SafeValue(VehicleModel).Trim(), 20).PadRight(20, " "c))      '89-108
            returnValue.Append(Left(common.SafeValue(LocationAddressHouseNumber).Trim(), 9).PadRight(9, " "c))      '109-117
            returnValue.Append(Left(common.SafeValue(LocationAddressStreetName).Trim(), 20).PadRight(20, " "c))      '118-137
            returnValue.Append(Left(common.SafeValue(LocationAddressAptNumber).Trim(), 5).PadRight(5, " "c))      '138-142
            returnValue.Append(Left(common.SafeValue(LocationAddressCity).Trim(), 20).PadRight(20, " "c))      '143-162
            returnValue.Append(Left(common.SafeValue(LocationAddressState).Trim(), 2).PadRight(2, " "c))      '163-164
            returnValue.Append(Left(common.SafeValue(LocationAddressZIPCode).Trim(), 5).PadLeft(5, "0"c))      '165-169
            returnValue.Append(Left(common.SafeValue(LocationAddressZIPCode4).Trim(), 4).PadLeft(4, "0"c))      '170-173
            ' This reserved block is always 100 spaces; no property feeds it.
            returnValue.Append(Space(100))      '174-273  Description of accounts and records
            returnValue.Append(Left(common.SafeValue(BusinessUseIndicator).Trim(), 1).PadRight(1, " "c))      '274-274
            returnValue.Append(Space(10))      '275-284  MVR losses charges and Individual Policy Elements
            ' In the first coverage pass, each entry adds 4 + 8 + 8 + 8 = 28 characters between
            ' base positions 284 and 285. Two coverages therefore push every later field 56
            ' characters right. The getter never returns Nothing, so an empty collection simply
            ' adds nothing here.
            For Each oLimit As CurrentCarrierCoverage In CurrentCarrierCoverages
                returnValue.Append(Left(common.SafeValue(oLimit.CoverageType).Trim(), 4).PadRight(4, " "c))
                ' Limits are zero-padded on the left, so 50000 becomes 00050000. A value longer
                ' than eight characters keeps only its first eight.
                returnValue.Append(Left(common.SafeValue(oLimit.IndividualLimit).Trim(), 8).PadLeft(8, "0"c))
                returnValue.Append(Left(common.SafeValue(oLimit.OccurrenceLimit).Trim(), 8).PadLeft(8, "0"c))
                returnValue.Append(Left(common.SafeValue(oLimit.CombinedSingleLimit).Trim(), 8).PadLeft(8, "0"c))
            Next
            returnValue.Append(Space(10))      '285-294  Individual Policy Elements

            returnValue.Append(Left(common.SafeValue(PropertyIdentifier).Trim(), 2).PadRight(2, " "c))      '295-296
            ' These two blank characters fill positions 297-298 between PropertyIdentifier and
            ' LeasedVehicle.
            returnValue.Append(Space(2))
            returnValue.Append(Left(common.SafeValue(LeasedVehicle).Trim(), 1).PadRight(1, " "c))      '299-299
            returnValue.Append(Left(common.SafeValue(PropertyCancellationIndicator).Trim(), 1).PadRight(1, " "c))      '300-300
            ' The same 18000101-to-00000000 substitution as the change effective date applies
            ' here, in an eight-character slot.
            returnValue.Append(Replace(PropertyCancellationDate.ToString("yyyyMMdd"), "18000101", "00000000"))      '301-308
            returnValue.Append(Space(1))      '309-309
            returnValue.Append(Left(common.SafeValue(PropertyType).Trim(), 1).PadRight(1, " "c))      '310-310

            ' The second pass walks the same collection in the same order and adds 3 + 5 = 8
            ' characters per entry after PropertyType. Together with the first pass, each coverage
            ' lengthens the line by 36 characters.
            For Each oLimit As CurrentCarrierCoverage In CurrentCarrierCoverages
                returnValue.Append(Left(common.SafeValue(oLimit.DeductiblePercentage).Trim(), 3).PadLeft(3, "0"c))
                ' Commas are removed after trimming and before truncation. For example, 1,000
                ' becomes 1000 and is written as 01000, while 250,000 becomes 250000 and Left cuts
                ' it to 25000.
                returnValue.Append(Left(common.SafeValue(oLimit.DeductibleAmount).Trim().Replace(",", ""), 5).PadLeft(5, "0"c))
            Next

            returnValue.Append(Space(10))      '311-320

            returnValue.Append(Left(common.SafeValue(FormNumber).Trim(), 4).PadRight(4, " "c))      '321-324
            returnValue.Append(Left(common.SafeValue(OtherSerialNumber).Trim(), 25).PadRight(25, " "c))      '325-349
            returnValue.Append(Left(common.SafeValue(OtherMake).Trim(), 20).PadRight(20, " "c))      '350-369
            returnValue.Append(Left(common.SafeValue(OtherModel).Trim(), 20).PadRight(20, " "c))      '370-389
            ' There is no blank check here, so an empty OtherYear is written as 0000.
            returnValue.Append(Left(common.SafeValue(OtherYear).Trim(), 4).PadLeft(4, "0"c))      '390-393
            ' The final 76-space filler ends with CrLf, so each rendered record occupies exactly
            ' one line when several are concatenated.
            returnValue.Append(Space(76) & vbCrLf)      '394-469

            Return returnValue.ToString()
        End Function

#Region "Properties"
        ''' <summary>
        ''' The property is read-only, so callers cannot alter the code that opens every ToString
        ''' line.
        ''' </summary>
        Public ReadOnly Property RecordCode As String
            Get
                Return m_RecordCode
            End Get
        End Property

        ''' <summary>
        ''' Every scalar setter calls the inherited SetFieldValue with the field, the new value and
        ''' the property name. The getters return the stored value unchanged, and all trimming,
        ''' cutting and padding seen in the output happens in ToString.
        ''' </summary>
        Public Property ContributingCompanyAMBestNumber As String
            Get
                Return m_ContributingCompanyAMBestNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ContributingCompanyAMBestNumber, value, "ContributingCompanyAMBestNumber", True)
            End Set
        End Property

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        Public Property InsuranceType As String
            Get
                Return m_InsuranceType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_InsuranceType, value, "InsuranceType", True)
            End Set
        End Property

        Public Property ChangeEffectiveDate As InsDateTime
            Get
                Return m_ChangeEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ChangeEffectiveDate, value, "ChangeEffectiveDate", True)
            End Set
        End Property

        Public Property VIN As String
            Get
                Return m_VIN
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VIN, value, "VIN", True)
            End Set
        End Property

        Public Property VehicleModelYear As String
            Get
                Return m_VehicleModelYear
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VehicleModelYear, value, "VehicleModelYear", True)
            End Set
        End Property

        Public Property VehicleMake As String
            Get
                Return m_VehicleMake
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VehicleMake, value, "VehicleMake", True)
            End Set
        End Property

        Public Property VehicleModel As String
            Get
                Return m_VehicleModel
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VehicleModel, value, "VehicleModel", True)
            End Set
        End Property

        Public Property LocationAddressHouseNumber As String
            Get
                Return m_LocationAddressHouseNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LocationAddressHouseNumber, value, "LocationAddressHouseNumber", True)
            End Set
        End Property

        Public Property LocationAddressStreetName As String
            Get
                Return m_LocationAddressStreetName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LocationAddressStreetName, value, "LocationAddressStreetName", True)
            End Set
        End Property

        Public Property LocationAddressAptNumber As String
            Get
                Return m_LocationAddressAptNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LocationAddressAptNumber, value, "LocationAddressAptNumber", True)
            End Set
        End Property

        Public Property LocationAddressCity As String
            Get
                Return m_LocationAddressCity
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LocationAddressCity, value, "LocationAddressCity", True)
            End Set
        End Property

        Public Property LocationAddressState As String
            Get
                Return m_LocationAddressState
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LocationAddressState, value, "LocationAddressState", True)
            End Set
        End Property

        Public Property LocationAddressZIPCode As String
            Get
                Return m_LocationAddressZIPCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LocationAddressZIPCode, value, "LocationAddressZIPCode", True)
            End Set
        End Property

        Public Property LocationAddressZIPCode4 As String
            Get
                Return m_LocationAddressZIPCode4
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LocationAddressZIPCode4, value, "LocationAddressZIPCode4", True)
            End Set
        End Property

        Public Property BusinessUseIndicator As String
            Get
                Return m_BusinessUseIndicator
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BusinessUseIndicator, value, "BusinessUseIndicator", True)
            End Set
        End Property

        Public Property PropertyIdentifier As String
            Get
                Return m_PropertyIdentifier
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PropertyIdentifier, value, "PropertyIdentifier", True)
            End Set
        End Property

        Public Property LocationNumber As String
            Get
                Return m_LocationNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LocationNumber, value, "LocationNumber", True)
            End Set
        End Property

        Public Property LeasedVehicle As String
            Get
                Return m_LeasedVehicle
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LeasedVehicle, value, "LeasedVehicle", True)
            End Set
        End Property

        Public Property PropertyCancellationIndicator As String
            Get
                Return m_PropertyCancellationIndicator
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PropertyCancellationIndicator, value, "PropertyCancellationIndicator", True)
            End Set
        End Property

        Public Property PropertyCancellationDate As InsDateTime
            Get
                Return m_PropertyCancellationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_PropertyCancellationDate, value, "PropertyCancellationDate", True)
            End Set
        End Property

        Public Property PropertyType As String
            Get
                Return m_PropertyType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PropertyType, value, "PropertyType", True)
            End Set
        End Property

        Public Property FormNumber As String
            Get
                Return m_FormNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FormNumber, value, "FormNumber", True)
            End Set
        End Property

        Public Property OtherSerialNumber As String
            Get
                Return m_OtherSerialNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_OtherSerialNumber, value, "OtherSerialNumber", True)
            End Set
        End Property

        Public Property OtherMake As String
            Get
                Return m_OtherMake
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_OtherMake, value, "OtherMake", True)
            End Set
        End Property

        Public Property OtherModel As String
            Get
                Return m_OtherModel
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_OtherModel, value, "OtherModel", True)
            End Set
        End Property

        Public Property OtherYear As String
            Get
                Return m_OtherYear
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_OtherYear, value, "OtherYear", True)
            End Set
        End Property
        ''' <summary>
        ''' The coverage entries feed both loops in ToString. The field starts as Nothing and is
        ''' created only on the first read through the property.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CurrentCarrierCoverages", EmitDefaultValue:=False)>
        Protected m_CurrentCarrierCoverages As InsCollection(Of CurrentCarrierCoverage)

        Public Property CurrentCarrierCoverages As InsCollection(Of CurrentCarrierCoverage)
            Get
                ' Because of this lazy creation the getter never returns Nothing, so ToString and
                ' Children can enumerate without a null check. Any read, even one from ToString,
                ' leaves an empty collection in the field. EmitDefaultValue:=False still writes
                ' that collection, because an empty collection is not Nothing.
                If (m_CurrentCarrierCoverages Is Nothing) Then m_CurrentCarrierCoverages = New InsCollection(Of CurrentCarrierCoverage)()
                Return m_CurrentCarrierCoverages
            End Get
            Set(ByVal value As InsCollection(Of CurrentCarrierCoverage))
                ' If the field ends up Nothing after a set, the next read through the getter
                ' creates a fresh empty collection.
                SetFieldValue(m_CurrentCarrierCoverages, value, "CurrentCarrierCoverages", False)
            End Set
        End Property

        ''' <summary>
        ''' The single attached records have plain accessors that store the value directly and may
        ''' hold Nothing. ToString never reads them, so they do not affect the fixed-width line.
        ''' </summary>
        Public Property SP01Record As CurrentCarrierSP01
            Get
                Return m_SP01Record
            End Get
            Set(value As CurrentCarrierSP01)
                m_SP01Record = value
            End Set
        End Property
        Public Property VR01Record As CurrentCarrierVR01
            Get
                Return m_VR01Record
            End Get
            Set(value As CurrentCarrierVR01)
                m_VR01Record = value
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="FR01Records", EmitDefaultValue:=False)>
        Protected m_FR01Records As InsCollection(Of CurrentCarrierFR01)
        ''' <summary>
        ''' The FR01 records follow the same lazy-create pattern as the coverages, so reading this
        ''' property never yields Nothing.
        ''' </summary>
        Public Property FR01Records As InsCollection(Of CurrentCarrierFR01)
            Get
                If (m_FR01Records Is Nothing) Then m_FR01Records = New InsCollection(Of CurrentCarrierFR01)()
                Return m_FR01Records
            End Get
            Set(ByVal value As InsCollection(Of CurrentCarrierFR01))
                SetFieldValue(m_FR01Records, value, "FR01Records", False)
            End Set
        End Property
        Public Property PC01Record As CurrentCarrierPC01
            Get
                Return m_PC01Record
            End Get
            Set(value As CurrentCarrierPC01)
                m_PC01Record = value
            End Set
        End Property
        Public Property FL01Record As CurrentCarrierFL01
            Get
                Return m_FL01Record
            End Get
            Set(value As CurrentCarrierFL01)
                m_FL01Record = value
            End Set
        End Property

        ''' <summary>
        ''' The registry is built once per instance on top of the base class's children, and the
        ''' cached object is returned on later reads.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If (m_Children Is Nothing) Then
                    m_Children = New Children(Of CurrentCarrierPR01)(MyBase.Children)
                    ' Each registration pairs a name with getter and setter lambdas on
                    ' CurrentCarrierPR01, so code walking Children can read or replace a child by
                    ' name. Every name matches the DataMember name of its backing field.
                    m_Children.Add(Of CurrentCarrierSP01)("SP01Record", Function(x) x.SP01Record, Sub(x, y) x.SP01Record = y)
                    m_Children.Add(Of CurrentCarrierVR01)("VR01Record", Function(x) x.VR01Record, Sub(x, y) x.VR01Record = y)
                    m_Children.Add(Of CurrentCarrierPC01)("PC01Record", Function(x) x.PC01Record, Sub(x, y) x.PC01Record = y)
                    m_Children.Add(Of CurrentCarrierFL01)("FL01Record", Function(x) x.FL01Record, Sub(x, y) x.FL01Record = y)
                    ' The collection entries use the lazy getters, so reading them through the
                    ' registry creates an empty collection when none exists yet.
                    m_Children.Add(Of InsCollection(Of CurrentCarrierCoverage))("CurrentCarrierCoverages", Function(x) x.CurrentCarrierCoverages, Sub(x, y) x.CurrentCarrierCoverages = y)
                    m_Children.Add(Of InsCollection(Of CurrentCarrierFR01))("FR01Records", Function(x) x.FR01Records, Sub(x, y) x.FR01Records = y)
                End If
                Return m_Children
            End Get
        End Property
#End Region
#Region "Methods"
        ''' <summary>
        ''' This runs before each serialization pass. It sets blank or whitespace-only strings to
        ''' Nothing and puts empty dates into their nothing state, so EmitDefaultValue:=False leaves
        ''' those members out of the output.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
            ' IsNullOrWhiteSpace also catches values made only of spaces, such as three spaces.
            ' After OnSerializedMethod such a value comes back as String.Empty, so serializing the
            ' object changes it in place.
            If (String.IsNullOrWhiteSpace(m_ContributingCompanyAMBestNumber)) Then m_ContributingCompanyAMBestNumber = Nothing
            If (String.IsNullOrWhiteSpace(m_PolicyNumber)) Then m_PolicyNumber = Nothing
            If (String.IsNullOrWhiteSpace(m_InsuranceType)) Then m_InsuranceType = Nothing
            If (String.IsNullOrWhiteSpace(m_VIN)) Then m_VIN = Nothing
            If (String.IsNullOrWhiteSpace(m_VehicleModelYear)) Then m_VehicleModelYear = Nothing
            If (String.IsNullOrWhiteSpace(m_VehicleMake)) Then m_VehicleMake = Nothing
            If (String.IsNullOrWhiteSpace(m_VehicleModel)) Then m_VehicleModel = Nothing
            If (String.IsNullOrWhiteSpace(m_LocationAddressHouseNumber)) Then m_LocationAddressHouseNumber = Nothing
            If (String.IsNullOrWhiteSpace(m_LocationAddressStreetName)) Then m_LocationAddressStreetName = Nothing
            If (String.IsNullOrWhiteSpace(m_LocationAddressAptNumber)) Then m_LocationAddressAptNumber = Nothing
            If (String.IsNullOrWhiteSpace(m_LocationAddressCity)) Then m_LocationAddressCity = Nothing
            If (String.IsNullOrWhiteSpace(m_LocationAddressState)) Then m_LocationAddressState = Nothing
            If (String.IsNullOrWhiteSpace(m_LocationAddressZIPCode)) Then m_LocationAddressZIPCode = Nothing
            If (String.IsNullOrWhiteSpace(m_LocationAddressZIPCode4)) Then m_LocationAddressZIPCode4 = Nothing
            If (String.IsNullOrWhiteSpace(m_BusinessUseIndicator)) Then m_BusinessUseIndicator = Nothing
            If (String.IsNullOrWhiteSpace(m_PropertyIdentifier)) Then m_PropertyIdentifier = Nothing
            If (String.IsNullOrWhiteSpace(m_LocationNumber)) Then m_LocationNumber = Nothing
            If (String.IsNullOrWhiteSpace(m_LeasedVehicle)) Then m_LeasedVehicle = Nothing
            If (String.IsNullOrWhiteSpace(m_PropertyCancellationIndicator)) Then m_PropertyCancellationIndicator = Nothing
            If (String.IsNullOrWhiteSpace(m_PropertyType)) Then m_PropertyType = Nothing
            If (String.IsNullOrWhiteSpace(m_FormNumber)) Then m_FormNumber = Nothing
            If (String.IsNullOrWhiteSpace(m_OtherSerialNumber)) Then m_OtherSerialNumber = Nothing
            If (String.IsNullOrWhiteSpace(m_OtherMake)) Then m_OtherMake = Nothing
            If (String.IsNullOrWhiteSpace(m_OtherModel)) Then m_OtherModel = Nothing
            If (String.IsNullOrWhiteSpace(m_OtherYear)) Then m_OtherYear = Nothing
            ' Dates have their own empty and nothing states, so they are tested with IsEmpty
            ' rather than a string check.
            If (m_ChangeEffectiveDate.IsEmpty) Then m_ChangeEffectiveDate.SetToNothing()
            If (m_PropertyCancellationDate.IsEmpty) Then m_PropertyCancellationDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' This runs after writing finishes and undoes the Nothing values set before it, so the
        ''' live object keeps empty strings and empty dates. It must cover the same fields as
        ''' OnSerializingMethod, or any field nulled there would stay Nothing afterwards.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            ' Only Nothing is replaced, so values that were not blank before serialization are
            ' left exactly as they were.
            If (m_ContributingCompanyAMBestNumber Is Nothing) Then m_ContributingCompanyAMBestNumber = String.Empty
            If (m_PolicyNumber Is Nothing) Then m_PolicyNumber = String.Empty
            If (m_InsuranceType Is Nothing) Then m_InsuranceType = String.Empty
            If (m_VIN Is Nothing) Then m_VIN = String.Empty
            If (m_VehicleModelYear Is Nothing) Then m_VehicleModelYear = String.Empty
            If (m_VehicleMake Is Nothing) Then m_VehicleMake = String.Empty
            If (m_VehicleModel Is Nothing) Then m_VehicleModel = String.Empty
            If (m_LocationAddressHouseNumber Is Nothing) Then m_LocationAddressHouseNumber = String.Empty
            If (m_LocationAddressStreetName Is Nothing) Then m_LocationAddressStreetName = String.Empty
            If (m_LocationAddressAptNumber Is Nothing) Then m_LocationAddressAptNumber = String.Empty
            If (m_LocationAddressCity Is Nothing) Then m_LocationAddressCity = String.Empty
            If (m_LocationAddressState Is Nothing) Then m_LocationAddressState = String.Empty
            If (m_LocationAddressZIPCode Is Nothing) Then m_LocationAddressZIPCode = String.Empty
            If (m_LocationAddressZIPCode4 Is Nothing) Then m_LocationAddressZIPCode4 = String.Empty
            If (m_BusinessUseIndicator Is Nothing) Then m_BusinessUseIndicator = String.Empty
            If (m_PropertyIdentifier Is Nothing) Then m_PropertyIdentifier = String.Empty
            If (m_LocationNumber Is Nothing) Then m_LocationNumber = String.Empty
            If (m_LeasedVehicle Is Nothing) Then m_LeasedVehicle = String.Empty
            If (m_PropertyCancellationIndicator Is Nothing) Then m_PropertyCancellationIndicator = String.Empty
            If (m_PropertyType Is Nothing) Then m_PropertyType = String.Empty
            If (m_FormNumber Is Nothing) Then m_FormNumber = String.Empty
            If (m_OtherSerialNumber Is Nothing) Then m_OtherSerialNumber = String.Empty
            If (m_OtherMake Is Nothing) Then m_OtherMake = String.Empty
            If (m_OtherModel Is Nothing) Then m_OtherModel = String.Empty
            If (m_OtherYear Is Nothing) Then m_OtherYear = String.Empty
            If (m_ChangeEffectiveDate.IsNothing) Then m_ChangeEffectiveDate.SetToEmpty()
            If (m_PropertyCancellationDate.IsNothing) Then m_PropertyCancellationDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Members omitted on write because they were blank are absent on read, and data contract
        ''' deserialization does not run field initializers, so those fields arrive as Nothing. This
        ''' callback restores String.Empty so getters and ToString see empty text.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            ' This list matches OnSerializedMethod. A new string field must be added to all three
            ' callbacks to keep the blank-to-Nothing round trip consistent.
            If (m_ContributingCompanyAMBestNumber Is Nothing) Then m_ContributingCompanyAMBestNumber = String.Empty
            If (m_PolicyNumber Is Nothing) Then m_PolicyNumber = String.Empty
            If (m_InsuranceType Is Nothing) Then m_InsuranceType = String.Empty
            If (m_VIN Is Nothing) Then m_VIN = String.Empty
            If (m_VehicleModelYear Is Nothing) Then m_VehicleModelYear = String.Empty
            If (m_VehicleMake Is Nothing) Then m_VehicleMake = String.Empty
            If (m_VehicleModel Is Nothing) Then m_VehicleModel = String.Empty
            If (m_LocationAddressHouseNumber Is Nothing) Then m_LocationAddressHouseNumber = String.Empty
            If (m_LocationAddressStreetName Is Nothing) Then m_LocationAddressStreetName = String.Empty
            If (m_LocationAddressAptNumber Is Nothing) Then m_LocationAddressAptNumber = String.Empty
            If (m_LocationAddressCity Is Nothing) Then m_LocationAddressCity = String.Empty
            If (m_LocationAddressState Is Nothing) Then m_LocationAddressState = String.Empty
            If (m_LocationAddressZIPCode Is Nothing) Then m_LocationAddressZIPCode = String.Empty
            If (m_LocationAddressZIPCode4 Is Nothing) Then m_LocationAddressZIPCode4 = String.Empty
            If (m_BusinessUseIndicator Is Nothing) Then m_BusinessUseIndicator = String.Empty
            If (m_PropertyIdentifier Is Nothing) Then m_PropertyIdentifier = String.Empty
            If (m_LocationNumber Is Nothing) Then m_LocationNumber = String.Empty
            If (m_LeasedVehicle Is Nothing) Then m_LeasedVehicle = String.Empty
            If (m_PropertyCancellationIndicator Is Nothing) Then m_PropertyCancellationIndicator = String.Empty
            If (m_PropertyType Is Nothing) Then m_PropertyType = String.Empty
            If (m_FormNumber Is Nothing) Then m_FormNumber = String.Empty
            If (m_OtherSerialNumber Is Nothing) Then m_OtherSerialNumber = String.Empty
            If (m_OtherMake Is Nothing) Then m_OtherMake = String.Empty
            If (m_OtherModel Is Nothing) Then m_OtherModel = String.Empty
            If (m_OtherYear Is Nothing) Then m_OtherYear = String.Empty
            ' Dates missing from the input move from their nothing state to their empty state, the
            ' same state OnSerializedMethod restores after writing.
            If (m_ChangeEffectiveDate.IsNothing) Then m_ChangeEffectiveDate.SetToEmpty()
            If (m_PropertyCancellationDate.IsNothing) Then m_PropertyCancellationDate.SetToEmpty()
        End Sub
#End Region
    End Class
End Namespace
