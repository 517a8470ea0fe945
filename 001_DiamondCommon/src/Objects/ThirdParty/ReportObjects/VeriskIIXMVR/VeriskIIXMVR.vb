' Defines two data-contract records for a report. GeneralReport carries the report's string fields
' plus a nested DriverLicense held in m_License, and DriverLicense carries its own five string
' fields. Both use one callback scheme: OnSerializing sets blank strings to Nothing so
' EmitDefaultValue:=False leaves them out, OnSerialized restores String.Empty after the write, and
' OnDeserialized fills members missing from the input with String.Empty. When a GeneralReport with
' a License is serialized, the serializer also runs the DriverLicense callbacks on that nested
' instance. The License reference itself is never defaulted by any callback.
Imports System
Namespace Objects.ThirdParty.ReportObjects.VeriskIIXMVR
    ''' <summary>
    ''' KnownType registers DriverLicense with the serializer for this contract, the type also
    ''' declared by the License member. With no Order set, members are written in ordinal order of
    ''' Name: AccountNumber, CityStateZip, DLState, DateOfBirth, Detail, DriverDescription,
    ''' DriverLicenseNumber, Eyes, Hair, Height, License, LicenseeNameAddress, and so on through
    ''' Weight. DLState comes before DateOfBirth because uppercase 'L' sorts before lowercase 'a'.
    ''' </summary>
    <Serializable()>
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <System.Runtime.Serialization.KnownType(GetType(DriverLicense))>
    Public Class GeneralReport
        Inherits InsObject

        ''' <summary>
        ''' Each string member starts as String.Empty and, because of EmitDefaultValue:=False, is
        ''' left out of the output only while it is Nothing. The serializer works on these private
        ''' fields directly rather than through the properties.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="QuoteBack", EmitDefaultValue:=False)>
        Private m_QuoteBack As String = String.Empty
        ''' <summary>
        ''' OrderNumber, Detail, DriverDescription and ReportPreparedFor are not blanked by
        ''' OnSerializing. When they hold String.Empty they are written as empty elements instead of
        ''' being omitted, and only OnDeserialized normalizes them.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="OrderNumber", EmitDefaultValue:=False)>
        Private m_OrderNumber As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="LicenseeNameAddress", EmitDefaultValue:=False)>
        Private m_LicenseeNameAddress As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="Name", EmitDefaultValue:=False)>
        Private m_Name As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="Street", EmitDefaultValue:=False)>
        Private m_Street As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="CityStateZip", EmitDefaultValue:=False)>
        Private m_CityStateZip As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="Detail", EmitDefaultValue:=False)>
        Private m_Detail As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="DriverLicenseNumber", EmitDefaultValue:=False)>
        Private m_DriverLicenseNumber As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="DriverDescription", EmitDefaultValue:=False)>
        Private m_DriverDescription As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="DLState", EmitDefaultValue:=False)>
        Private m_DLState As String = String.Empty

        ''' <summary>
        ''' m_License has no initializer, so it is Nothing until assigned, and
        ''' EmitDefaultValue:=False then leaves the whole element out. None of the callbacks default
        ''' it, so after reading input without a License element the property returns Nothing and
        ''' callers must test for it.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="License", EmitDefaultValue:=False)>
        Private m_License As DriverLicense

        <System.Runtime.Serialization.DataMember(Name:="ReportDate", EmitDefaultValue:=False)>
        Private m_ReportDate As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="SystemUse", EmitDefaultValue:=False)>
        Private m_SystemUse As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="AccountNumber", EmitDefaultValue:=False)>
        Private m_AccountNumber As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="DateOfBirth", EmitDefaultValue:=False)>
        Private m_DateOfBirth As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="Sex", EmitDefaultValue:=False)>
        Private m_Sex As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="Height", EmitDefaultValue:=False)>
        Private m_Height As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="Weight", EmitDefaultValue:=False)>
        Private m_Weight As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="Eyes", EmitDefaultValue:=False)>
        Private m_Eyes As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="Hair", EmitDefaultValue:=False)>
        Private m_Hair As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="Requestor", EmitDefaultValue:=False)>
        Private m_Requestor As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="ReportPreparedFor", EmitDefaultValue:=False)>
        Private m_ReportPreparedFor As String = String.Empty

        ''' <summary>
        ''' Setters pass each assignment, with the property name and True, to the inherited
        ''' SetFieldValue rather than writing the field directly. Serialization bypasses them and
        ''' uses the fields.
        ''' </summary>
        Public Property QuoteBack() As String
            Get
                Return m_QuoteBack
            End Get
            Set(value As String)
                SetFieldValue(m_QuoteBack, value, "QuoteBack", True)
            End Set
        End Property

        Public Property OrderNumber() As String
            Get
                Return m_OrderNumber
            End Get
            Set(value As String)
                SetFieldValue(m_OrderNumber, value, "OrderNumber", True)
            End Set
        End Property

        Public Property LicenseeNameAddress() As String
            Get
                Return m_LicenseeNameAddress
            End Get
            Set(value As String)
                SetFieldValue(m_LicenseeNameAddress, value, "LicenseeNameAddress", True)
            End Set
        End Property

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(value As String)
                SetFieldValue(m_Name, value, "Name", True)
            End Set
        End Property

        Public Property Street() As String
            Get
                Return m_Street
            End Get
            Set(value As String)
                SetFieldValue(m_Street, value, "Street", True)
            End Set
        End Property

        Public Property CityStateZip() As String
            Get
                Return m_CityStateZip
            End Get
            Set(value As String)
                SetFieldValue(m_CityStateZip, value, "CityStateZip", True)
            End Set
        End Property

        Public Property Detail() As String
            Get
                Return m_Detail
            End Get
            Set(value As String)
                SetFieldValue(m_Detail, value, "Detail", True)
            End Set
        End Property

        Public Property DriverLicenseNumber() As String
            Get
                Return m_DriverLicenseNumber
            End Get
            Set(value As String)
                SetFieldValue(m_DriverLicenseNumber, value, "DriverLicenseNumber", True)
            End Set
        End Property

        Public Property DriverDescription() As String
            Get
                Return m_DriverDescription
            End Get
            Set(value As String)
                SetFieldValue(m_DriverDescription, value, "DriverDescription", True)
            End Set
        End Property

        Public Property DLState() As String
            Get
                Return m_DLState
            End Get
            Set(value As String)
                SetFieldValue(m_DLState, value, "DLState", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter returns m_License itself, not a copy. Changes made to the returned
        ''' DriverLicense are therefore changes to this report's license, including to what will be
        ''' serialized.
        ''' </summary>
        Public Property License() As DriverLicense
            Get
                Return m_License
            End Get
            Set(value As DriverLicense)
                SetFieldValue(m_License, value, "License", True)
            End Set
        End Property

        ''' <summary>
        ''' ReportDate and DateOfBirth are kept as text; this class neither parses, validates nor
        ''' reformats them.
        ''' </summary>
        Public Property ReportDate() As String
            Get
                Return m_ReportDate
            End Get
            Set(value As String)
                SetFieldValue(m_ReportDate, value, "ReportDate", True)
            End Set
        End Property

        Public Property SystemUse() As String
            Get
                Return m_SystemUse
            End Get
            Set(value As String)
                SetFieldValue(m_SystemUse, value, "SystemUse", True)
            End Set
        End Property

        Public Property AccountNumber() As String
            Get
                Return m_AccountNumber
            End Get
            Set(value As String)
                SetFieldValue(m_AccountNumber, value, "AccountNumber", True)
            End Set
        End Property

        Public Property DateOfBirth() As String
            Get
                Return m_DateOfBirth
            End Get
            Set(value As String)
                SetFieldValue(m_DateOfBirth, value, "DateOfBirth", True)
            End Set
        End Property

        Public Property Sex() As String
            Get
                Return m_Sex
            End Get
            Set(value As String)
                SetFieldValue(m_Sex, value, "Sex", True)
            End Set
        End Property

        ''' <summary>
        ''' Height and Weight are text as well, so no unit conversion or numeric check happens in
        ''' this class.
        ''' </summary>
        Public Property Height() As String
            Get
                Return m_Height
            End Get
            Set(value As String)
                SetFieldValue(m_Height, value, "Height", True)
            End Set
        End Property

        Public Property Weight() As String
            Get
                Return m_Weight
            End Get
            Set(value As String)
                SetFieldValue(m_Weight, value, "Weight", True)
            End Set
        End Property

        Public Property Eyes() As String
            Get
                Return m_Eyes
            End Get
            Set(value As String)
                SetFieldValue(m_Eyes, value, "Eyes", True)
            End Set
        End Property

        Public Property Hair() As String
            Get
                Return m_Hair
            End Get
            Set(value As String)
                SetFieldValue(m_Hair, value, "Hair", True)
            End Set
        End Property

        Public Property Requestor() As String
            Get
                Return m_Requestor
            End Get
            Set(value As String)
                SetFieldValue(m_Requestor, value, "Requestor", True)
            End Set
        End Property

        Public Property ReportPreparedFor() As String
            Get
                Return m_ReportPreparedFor
            End Get
            Set(value As String)
                SetFieldValue(m_ReportPreparedFor, value, "ReportPreparedFor", True)
            End Set
        End Property

        ''' <summary>
        ''' Blanks 17 of the 21 string members before the write, using String.IsNullOrWhiteSpace so
        ''' Nothing, "" and whitespace-only text are all dropped. For example, a Hair of " " is
        ''' omitted from the output, while OrderNumber, Detail, DriverDescription and
        ''' ReportPreparedFor are written even when empty. m_License is not touched; its own
        ''' callbacks handle its fields.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_DLState) Then
                m_DLState = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LicenseeNameAddress) Then
                m_LicenseeNameAddress = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Name) Then
                m_Name = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Street) Then
                m_Street = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CityStateZip) Then
                m_CityStateZip = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_QuoteBack) Then
                m_QuoteBack = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DriverLicenseNumber) Then
                m_DriverLicenseNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ReportDate) Then
                m_ReportDate = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SystemUse) Then
                m_SystemUse = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AccountNumber) Then
                m_AccountNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DateOfBirth) Then
                m_DateOfBirth = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Sex) Then
                m_Sex = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Height) Then
                m_Height = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Weight) Then
                m_Weight = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Eyes) Then
                m_Eyes = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Hair) Then
                m_Hair = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Requestor) Then
                m_Requestor = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Puts String.Empty back into the same 17 members once the write ends, leaving a
        ''' whitespace-only value as "" rather than its original text. The four members
        ''' OnSerializing leaves alone were not changed by it, so there is nothing to restore for
        ''' them here.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_DLState Is Nothing Then
                m_DLState = String.Empty
            End If
            If m_LicenseeNameAddress Is Nothing Then
                m_LicenseeNameAddress = String.Empty
            End If
            If m_Name Is Nothing Then
                m_Name = String.Empty
            End If
            If m_Street Is Nothing Then
                m_Street = String.Empty
            End If
            If m_CityStateZip Is Nothing Then
                m_CityStateZip = String.Empty
            End If
            If m_QuoteBack Is Nothing Then
                m_QuoteBack = String.Empty
            End If
            If m_DriverLicenseNumber Is Nothing Then
                m_DriverLicenseNumber = String.Empty
            End If
            If m_ReportDate Is Nothing Then
                m_ReportDate = String.Empty
            End If
            If m_SystemUse Is Nothing Then
                m_SystemUse = String.Empty
            End If
            If m_AccountNumber Is Nothing Then
                m_AccountNumber = String.Empty
            End If
            If m_DateOfBirth Is Nothing Then
                m_DateOfBirth = String.Empty
            End If
            If m_Sex Is Nothing Then
                m_Sex = String.Empty
            End If
            If m_Height Is Nothing Then
                m_Height = String.Empty
            End If
            If m_Weight Is Nothing Then
                m_Weight = String.Empty
            End If
            If m_Eyes Is Nothing Then
                m_Eyes = String.Empty
            End If
            If m_Hair Is Nothing Then
                m_Hair = String.Empty
            End If
            If m_Requestor Is Nothing Then
                m_Requestor = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Covers all 21 string members, because the serializer skips constructors and field
        ''' initializers and leaves any member absent from the input as Nothing. For example, input
        ''' carrying only Name and Sex ends with the other 19 strings set to String.Empty. m_License
        ''' is not touched and stays Nothing when absent.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_DLState Is Nothing Then
                m_DLState = String.Empty
            End If
            If m_LicenseeNameAddress Is Nothing Then
                m_LicenseeNameAddress = String.Empty
            End If
            If m_Name Is Nothing Then
                m_Name = String.Empty
            End If
            If m_Street Is Nothing Then
                m_Street = String.Empty
            End If
            If m_CityStateZip Is Nothing Then
                m_CityStateZip = String.Empty
            End If
            If m_QuoteBack Is Nothing Then
                m_QuoteBack = String.Empty
            End If
            If m_DriverLicenseNumber Is Nothing Then
                m_DriverLicenseNumber = String.Empty
            End If
            If m_ReportDate Is Nothing Then
                m_ReportDate = String.Empty
            End If
            If m_SystemUse Is Nothing Then
                m_SystemUse = String.Empty
            End If
            If m_AccountNumber Is Nothing Then
                m_AccountNumber = String.Empty
            End If
            If m_DateOfBirth Is Nothing Then
                m_DateOfBirth = String.Empty
            End If
            If m_Sex Is Nothing Then
                m_Sex = String.Empty
            End If
            If m_Height Is Nothing Then
                m_Height = String.Empty
            End If
            If m_Weight Is Nothing Then
                m_Weight = String.Empty
            End If
            If m_Eyes Is Nothing Then
                m_Eyes = String.Empty
            End If
            If m_Hair Is Nothing Then
                m_Hair = String.Empty
            End If
            If m_Requestor Is Nothing Then
                m_Requestor = String.Empty
            End If
            ' These four members appear only in this callback. Whether or not they were written,
            ' an element missing on read still has to become String.Empty here so their getters
            ' return "".
            If m_OrderNumber Is Nothing Then
                m_OrderNumber = String.Empty
            End If
            If m_Detail Is Nothing Then
                m_Detail = String.Empty
            End If
            If m_DriverDescription Is Nothing Then
                m_DriverDescription = String.Empty
            End If
            If m_ReportPreparedFor Is Nothing Then
                m_ReportPreparedFor = String.Empty
            End If
        End Sub


    End Class : 'end GeneralReport()

    ''' <summary>
    ''' Nested record, serialized as the License member of GeneralReport or on its own, with the
    ''' same callback scheme. Its members go out as ExpirationDate, IssuedDate, LicenseClass,
    ''' Restrictions, Status.
    ''' </summary>
    <Serializable()>
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class DriverLicense
        Inherits InsObject

        ''' <summary>
        ''' All five fields start as String.Empty, and each of the three callbacks below covers all
        ''' five. This differs from m_License in GeneralReport, which no callback defaults.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="LicenseClass", EmitDefaultValue:=False)>
        Private m_LicenseClass As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="IssuedDate", EmitDefaultValue:=False)>
        Private m_IssuedDate As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Private m_ExpirationDate As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="Status", EmitDefaultValue:=False)>
        Private m_Status As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="Restrictions", EmitDefaultValue:=False)>
        Private m_Restrictions As String = String.Empty

        Public Property LicenseClass() As String
            Get
                Return m_LicenseClass
            End Get
            Set(value As String)
                SetFieldValue(m_LicenseClass, value, "LicenseClass", True)
            End Set
        End Property

        ''' <summary>
        ''' IssuedDate and ExpirationDate are text; this class makes no comparison between them,
        ''' such as checking that expiry follows issue.
        ''' </summary>
        Public Property IssuedDate() As String
            Get
                Return m_IssuedDate
            End Get
            Set(value As String)
                SetFieldValue(m_IssuedDate, value, "IssuedDate", True)
            End Set
        End Property

        Public Property ExpirationDate() As String
            Get
                Return m_ExpirationDate
            End Get
            Set(value As String)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Status and Restrictions are free text here; the class does not check them against any
        ''' list of codes.
        ''' </summary>
        Public Property Status() As String
            Get
                Return m_Status
            End Get
            Set(value As String)
                SetFieldValue(m_Status, value, "Status", True)
            End Set
        End Property

        Public Property Restrictions() As String
            Get
                Return m_Restrictions
            End Get
            Set(value As String)
                SetFieldValue(m_Restrictions, value, "Restrictions", True)
            End Set
        End Property

        ''' <summary>
        ''' Nulls each blank license field before the write so it is omitted. When the license is
        ''' nested, this runs as part of serializing the enclosing GeneralReport.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_LicenseClass) Then
                m_LicenseClass = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_IssuedDate) Then
                m_IssuedDate = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ExpirationDate) Then
                m_ExpirationDate = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Status) Then
                m_Status = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Restrictions) Then
                m_Restrictions = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty in each nulled field after the write, so a whitespace-only
        ''' Restrictions value comes back as "".
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_LicenseClass Is Nothing Then
                m_LicenseClass = String.Empty
            End If
            If m_IssuedDate Is Nothing Then
                m_IssuedDate = String.Empty
            End If
            If m_ExpirationDate Is Nothing Then
                m_ExpirationDate = String.Empty
            End If
            If m_Status Is Nothing Then
                m_Status = String.Empty
            End If
            If m_Restrictions Is Nothing Then
                m_Restrictions = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Fills license fields missing from the input with String.Empty. A License element present
        ''' but empty therefore yields a DriverLicense whose five properties all return "".
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_LicenseClass Is Nothing Then
                m_LicenseClass = String.Empty
            End If
            If m_IssuedDate Is Nothing Then
                m_IssuedDate = String.Empty
            End If
            If m_ExpirationDate Is Nothing Then
                m_ExpirationDate = String.Empty
            End If
            If m_Status Is Nothing Then
                m_Status = String.Empty
            End If
            If m_Restrictions Is Nothing Then
                m_Restrictions = String.Empty
            End If
        End Sub

    End Class : 'End DriverLicense

End Namespace
