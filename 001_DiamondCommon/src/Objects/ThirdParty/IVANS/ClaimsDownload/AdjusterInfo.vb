' Holds one adjuster record for a downloaded claim: claim control and adjuster-type IDs plus name,
' street, city, state, zip, phone and fax text. Each private field carries DataMember for contract
' serialization and DataField with a column name, and each public property writes through the
' inherited SetFieldValue with its own property name. Three serialization hooks share the seven
' string fields: blank text becomes Nothing just before writing, and Nothing becomes String.Empty
' after writing and after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.Security.Permissions


Namespace Objects.ThirdParty.IVANS.ClaimsDownload
''' <summary>
''' Carries both Serializable and DataContract; under the data contract only the DataMember fields
''' take part, not the public properties.
''' </summary>
<Serializable()>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class AdjusterInfo
    Inherits InsObject

    <DataMember()>
    <DataField("claimcontrol_id", True)>
    Dim m_ClaimControlId As Int32
    <DataMember()>
    <DataField("claimadjustertype_id", True)>
    Dim m_ClaimAdjusterTypeId As Int32
    <DataMember()>
    <DataField("display_name", True)>
    Dim m_AdjusterName As String
    <DataMember()>
    <DataField("street_name", True)>
    Dim m_AdjusterStreet As String
    <DataMember()>
    <DataField("city", True)>
    Dim m_AdjusterCity As String
    <DataMember()>
    <DataField("state", True)>
    Dim m_AdjusterState As String
    <DataMember()>
    <DataField("zip", True)>
    Dim m_AdjusterZip As String
    <DataMember()>
    <DataField("business_phone", True)>
    Dim m_AdjusterPhone As String
    <DataMember()>
    <DataField("fax", True)>
    Dim m_AdjusterFax As String

    ''' <summary>
    ''' The constructor is empty. Data contract deserialization does not run constructors, so
    ''' OnDeserializedMethod supplies the string defaults instead.
    ''' </summary>
    Sub New()
    End Sub

    ''' <summary>
    ''' Each setter hands its backing field and the property name to SetFieldValue rather than
    ''' assigning it; each getter returns the field unchanged.
    ''' </summary>
    Public Property ClaimControlId As Int32
        Get
            Return m_ClaimControlId
        End Get
        Set(value As Int32)
            SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
        End Set
    End Property
    Public Property ClaimAdjusterTypeId As Int32
        Get
            Return m_ClaimAdjusterTypeId
        End Get
        Set(value As Int32)
            SetFieldValue(m_ClaimAdjusterTypeId, value, "ClaimAdjusterTypeId")
        End Set
    End Property
    Public Property AdjusterName As String
        Get
            Return m_AdjusterName
        End Get
        Set(value As String)
            SetFieldValue(m_AdjusterName, value, "AdjusterName")
        End Set
    End Property
    Public Property AdjusterStreet As String
        Get
            Return m_AdjusterStreet
        End Get
        Set(value As String)
            SetFieldValue(m_AdjusterStreet, value, "AdjusterStreet")
        End Set
    End Property
    Public Property AdjusterCity As String
        Get
            Return m_AdjusterCity
        End Get
        Set(value As String)
            SetFieldValue(m_AdjusterCity, value, "AdjusterCity")
        End Set
    End Property
    Public Property AdjusterState As String
        Get
            Return m_AdjusterState
        End Get
        Set(value As String)
            SetFieldValue(m_AdjusterState, value, "AdjusterState")
        End Set
    End Property
    Public Property AdjusterZip As String
        Get
            Return m_AdjusterZip
        End Get
        Set(value As String)
            SetFieldValue(m_AdjusterZip, value, "AdjusterZip")
        End Set
    End Property
    Public Property AdjusterPhone As String
        Get
            Return m_AdjusterPhone
        End Get
        Set(value As String)
            SetFieldValue(m_AdjusterPhone, value, "AdjusterPhone")
        End Set
    End Property
    Public Property AdjusterFax As String
        Get
            Return m_AdjusterFax
        End Get
        Set(value As String)
            SetFieldValue(m_AdjusterFax, value, "AdjusterFax")
        End Set
    End Property

    ''' <summary>
    ''' Runs just before the object is written. Each of the seven strings that is Nothing, empty or
    ''' whitespace only is set to Nothing, so no blank text is written; for example, an AdjusterFax
    ''' of three spaces goes out as Nothing.
    ''' </summary>
    <OnSerializing>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_AdjusterCity) Then m_AdjusterCity = Nothing
        If String.IsNullOrWhiteSpace(m_AdjusterFax) Then m_AdjusterFax = Nothing
        If String.IsNullOrWhiteSpace(m_AdjusterName) Then m_AdjusterName = Nothing
        If String.IsNullOrWhiteSpace(m_AdjusterPhone) Then m_AdjusterPhone = Nothing
        If String.IsNullOrWhiteSpace(m_AdjusterState) Then m_AdjusterState = Nothing
        If String.IsNullOrWhiteSpace(m_AdjusterStreet) Then m_AdjusterStreet = Nothing
        If String.IsNullOrWhiteSpace(m_AdjusterZip) Then m_AdjusterZip = Nothing
    End Sub

    ''' <summary>
    ''' Runs right after writing and turns each Nothing back into String.Empty on the live object.
    ''' The original whitespace is not restored, so the three-space fax above ends as String.Empty.
    ''' </summary>
    <OnSerialized>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_AdjusterCity Is Nothing Then m_AdjusterCity = String.Empty
        If m_AdjusterFax Is Nothing Then m_AdjusterFax = String.Empty
        If m_AdjusterName Is Nothing Then m_AdjusterName = String.Empty
        If m_AdjusterPhone Is Nothing Then m_AdjusterPhone = String.Empty
        If m_AdjusterState Is Nothing Then m_AdjusterState = String.Empty
        If m_AdjusterStreet Is Nothing Then m_AdjusterStreet = String.Empty
        If m_AdjusterZip Is Nothing Then m_AdjusterZip = String.Empty
    End Sub

    ''' <summary>
    ''' Runs after reading. A string member that was absent or null stays Nothing and becomes
    ''' String.Empty here, so readers get empty strings and never Nothing. The integer IDs need no
    ''' such step.
    ''' </summary>
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_AdjusterCity Is Nothing Then m_AdjusterCity = String.Empty
        If m_AdjusterFax Is Nothing Then m_AdjusterFax = String.Empty
        If m_AdjusterName Is Nothing Then m_AdjusterName = String.Empty
        If m_AdjusterPhone Is Nothing Then m_AdjusterPhone = String.Empty
        If m_AdjusterState Is Nothing Then m_AdjusterState = String.Empty
        If m_AdjusterStreet Is Nothing Then m_AdjusterStreet = String.Empty
        If m_AdjusterZip Is Nothing Then m_AdjusterZip = String.Empty
    End Sub

End Class
End Namespace
