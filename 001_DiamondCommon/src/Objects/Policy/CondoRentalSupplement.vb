' Maps a condo rental supplement row, keyed under a location of a policy image, to a data
' contract. The row holds a unit identifier, location and package part links, several integer type
' ids, and free-text management and rental details. The name functions expose the unit
' identifier's property and column names, identifier properties create IdValues on demand, and
' every setter hands its change to the inherited SetFieldValue. The constructor sets six string
' fields to String.Empty, and three serialization callbacks keep those same six non-null in memory
' while leaving blank ones out of the serialized form.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy
    <DataTable("connection_company", "CondoRentalSupplement", "", New String() {"policy_id", "policyimage_num", "location_num", "condorentalsupplement_num"})> _
     <DataFieldMissing("added_date")>
    <Serializable()> <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Partial Public Class CondoRentalSupplement
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithUnitNum, Interfaces.IPDetObjWithPackagePartNum

        ''' <summary>
        ''' These six strings are exactly the ones the callbacks handle; a new string field needs
        ''' adding here and to all three callbacks to get the same non-null behaviour.
        ''' </summary>
        Public Sub New()

            m_ApplicantScreened = String.Empty
            m_ManagementName = String.Empty
            m_ManagementNumber = String.Empty
            m_ManagementResponsibility = String.Empty
            m_ManagementLicenseNumber = String.Empty
            m_WeeksRented = String.Empty

        End Sub

#Region " Fields "

        ''' <summary>
        ''' Private, unlike the other fields, so derived classes reach the identifier only through
        ''' UnitNum.
        ''' </summary>
        <DataField("condorentalsupplement_num")> _
        <DataMember(Name:="CondoRentalSupplementNum", EmitDefaultValue:=False)> _
         Private m_CondoRentalSupplementNum As IdValue

        ''' <summary>
        ''' Location link kept as an IdValue; like the unit identifier, its property creates it on
        ''' first read.
        ''' </summary>
        <DataField("location_num")> _
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
         Protected m_LocationNum As IdValue

        ''' <summary>
        ''' A plain Integer, so unlike the IdValue links it has no on-demand creation and defaults
        ''' to zero.
        ''' </summary>
        <DataField("packagepart_num")> _
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
         Protected m_PackagePartNum As Integer

        <DataField("applicant_screened")> _
        <DataMember(Name:="ApplicantScreened", EmitDefaultValue:=False)> _
         Protected m_ApplicantScreened As String

        ''' <summary>
        ''' Type fields map columns ending in _id but drop the Id in their contract names; because
        ''' of EmitDefaultValue False, a zero value is omitted when writing and reads back as zero.
        ''' </summary>
        <DataField("approvedfencetype_id")> _
        <DataMember(Name:="ApprovedFenceType", EmitDefaultValue:=False)> _
         Protected m_ApprovedFenceType As Integer

        <DataField("condorentalfrequencytype_id")> _
        <DataMember(Name:="CondoRentalFrequencyType", EmitDefaultValue:=False)> _
         Protected m_CondoRentalFrequencyType As Integer

        <DataField("condorentalmanagedtype_id")> _
        <DataMember(Name:="CondoRentalManagedType", EmitDefaultValue:=False)> _
         Protected m_CondoRentalManagedType As Integer

        ''' <summary>
        ''' The contract name DivingboardType differs in case from the field name; the serialized
        ''' name is the one in the attribute, and the property name matches it.
        ''' </summary>
        <DataField("divingboardtype_id")> _
        <DataMember(Name:="DivingboardType", EmitDefaultValue:=False)> _
         Protected m_DivingBoardType As Integer

        <DataField("management_name")> _
        <DataMember(Name:="ManagementName", EmitDefaultValue:=False)> _
         Protected m_ManagementName As String

        <DataField("management_number")> _
        <DataMember(Name:="ManagementNumber", EmitDefaultValue:=False)> _
         Protected m_ManagementNumber As String

        <DataField("management_responsibility")> _
        <DataMember(Name:="ManagementResponsibility", EmitDefaultValue:=False)> _
         Protected m_ManagementResponsibility As String

        <DataField("managementlicense_number")> _
        <DataMember(Name:="ManagementLicenseNumber", EmitDefaultValue:=False)> _
         Protected m_ManagementLicenseNumber As String

        <DataField("swimmingpoollocationtype_id")> _
        <DataMember(Name:="SwimmingPoolLocationType", EmitDefaultValue:=False)> _
         Protected m_SwimmingPoolLocationType As Integer

        ''' <summary>
        ''' Held as text, not a number, so it takes part in the blank-to-Nothing handling of the
        ''' callbacks like the management strings.
        ''' </summary>
        <DataField("weeks_rented")> _
        <DataMember(Name:="WeeksRented", EmitDefaultValue:=False)> _
         Protected m_WeeksRented As String

#End Region

#Region " Shadows and Implemented Methods and Attributes "

        ''' <summary>
        ''' Returns the DataMember name of m_CondoRentalSupplementNum, which is also the name the
        ''' UnitNum setter gives SetFieldValue.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "CondoRentalSupplementNum"
        End Function

        ''' <summary>
        ''' Returns the DataField column of that same field, which also appears in the key column
        ''' list on the class.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "condorentalsupplement_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

        Public Overloads Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum

            Get
                ' A new empty IdValue is stored directly in the field, bypassing SetFieldValue, so
                ' reading UnitNum on a fresh object does not go through the setter path.
                If m_CondoRentalSupplementNum Is Nothing Then m_CondoRentalSupplementNum = New IdValue
                Return m_CondoRentalSupplementNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_CondoRentalSupplementNum, value, "CondoRentalSupplementNum", True)
            End Set

        End Property

        Public Overloads Property LocationNum() As IdValue
            Get
                ' Same on-demand creation for the location link, which is not part of any
                ' interface implemented here.
                If m_LocationNum Is Nothing Then m_LocationNum = New IdValue
                Return m_LocationNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The unique PackagePart Number on the parent PackagePart.
        ''' </summary>
        Public Overloads Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property ApplicantScreened() As String
            Get
                Return m_ApplicantScreened
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ApplicantScreened, value, "ApplicantScreened", True)
            End Set
        End Property

        Public Property ApprovedFenceType() As Integer
            Get
                Return m_ApprovedFenceType
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ApprovedFenceType, value, "ApprovedFenceType", True)
            End Set
        End Property

        Public Property CondoRentalFrequencyType() As Integer
            Get
                Return m_CondoRentalFrequencyType
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CondoRentalFrequencyType, value, "CondoRentalFrequencyType", True)
            End Set
        End Property

        Public Property CondoRentalManagedType() As Integer
            Get
                Return m_CondoRentalManagedType
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CondoRentalManagedType, value, "CondoRentalManagedType", True)
            End Set
        End Property

        Public Property DivingboardType() As Integer
            Get
                Return m_DivingBoardType
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_DivingBoardType, value, "DivingboardType", True)
            End Set
        End Property

        Public Property ManagementName() As String
            Get
                Return m_ManagementName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ManagementName, value, "ManagementName", True)
            End Set
        End Property

        Public Property ManagementNumber() As String
            Get
                Return m_ManagementNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ManagementNumber, value, "ManagementNumber", True)
            End Set
        End Property

        Public Property ManagementResponsibility() As String
            Get
                Return m_ManagementResponsibility
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ManagementResponsibility, value, "ManagementResponsibility", True)
            End Set
        End Property

        Public Property ManagementLicenseNumber() As String
            Get
                Return m_ManagementLicenseNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ManagementLicenseNumber, value, "ManagementLicenseNumber", True)
            End Set
        End Property

        Public Property SwimmingPoolLocationType() As Integer
            Get
                Return m_SwimmingPoolLocationType
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_SwimmingPoolLocationType, value, "SwimmingPoolLocationType", True)
            End Set
        End Property

        Public Property WeeksRented() As String
            Get
                Return m_WeeksRented
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_WeeksRented, value, "WeeksRented", True)
            End Set
        End Property


#Region " BEGIN ALL STRING HEADER "


        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Before writing, each blank or whitespace-only string becomes Nothing so that
            ' EmitDefaultValue False leaves it out. For example, a WeeksRented of " " is not
            ' written.
            If String.IsNullOrWhiteSpace(m_ApplicantScreened) Then m_ApplicantScreened = Nothing
            If String.IsNullOrWhiteSpace(m_ManagementName) Then m_ManagementName = Nothing
            If String.IsNullOrWhiteSpace(m_ManagementNumber) Then m_ManagementNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ManagementResponsibility) Then m_ManagementResponsibility = Nothing
            If String.IsNullOrWhiteSpace(m_ManagementLicenseNumber) Then m_ManagementLicenseNumber = Nothing
            If String.IsNullOrWhiteSpace(m_WeeksRented) Then m_WeeksRented = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' After writing, the temporary Nothing values are turned back into String.Empty; a
            ' string that was only whitespace before serialization is now empty.
            If m_ApplicantScreened Is Nothing Then m_ApplicantScreened = String.Empty
            If m_ManagementName Is Nothing Then m_ManagementName = String.Empty
            If m_ManagementNumber Is Nothing Then m_ManagementNumber = String.Empty
            If m_ManagementResponsibility Is Nothing Then m_ManagementResponsibility = String.Empty
            If m_ManagementLicenseNumber Is Nothing Then m_ManagementLicenseNumber = String.Empty
            If m_WeeksRented Is Nothing Then m_WeeksRented = String.Empty

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Deserialization does not call New, so fields whose members were omitted arrive as
            ' Nothing; setting them to String.Empty here restores the state the constructor gives.
            If m_ApplicantScreened Is Nothing Then m_ApplicantScreened = String.Empty
            If m_ManagementName Is Nothing Then m_ManagementName = String.Empty
            If m_ManagementNumber Is Nothing Then m_ManagementNumber = String.Empty
            If m_ManagementResponsibility Is Nothing Then m_ManagementResponsibility = String.Empty
            If m_ManagementLicenseNumber Is Nothing Then m_ManagementLicenseNumber = String.Empty
            If m_WeeksRented Is Nothing Then m_WeeksRented = String.Empty

        End Sub

#End Region

#End Region

    End Class
End Namespace
