' Carries one agency row tied to a company-state-LOB id, with the agency's id, commercial name and
' code, as a data contract. Its setters route through InsObject's SetFieldValue with the property
' name and True. The two string fields are seeded with String.Empty and kept non-null across
' serialization. Blank values are set to Nothing before writing so EmitDefaultValue:=False leaves
' them out, then restored after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Accounting
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class LoadAgencyBasedOnCompanyStateLobId
        Inherits InsObject

#Region " Constructor "

        ''' <summary>
        ''' Only the two String fields need seeding. Both ids start at 0 and are left out of the
        ''' output while they are 0.
        ''' </summary>
        Public Sub New()
            m_CommercialName1 = String.Empty
            m_Code = String.Empty
        End Sub

#End Region

#Region "Public Properties"

        <DataField("companystatelob_id", True)> _
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLobId As Int32

        Public Property CompanyStateLobId() As Int32
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

        <DataField("agency_id", True)> _
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Int32

        Public Property AgencyId() As Int32
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        ''' <summary>
        ''' The column commercial_name1 and the member name CommercialName1 both keep the trailing
        ''' 1, so contract readers must use that spelling.
        ''' </summary>
        <DataField("commercial_name1", True)> _
        <DataMember(Name:="CommercialName1", EmitDefaultValue:=False)> _
        Protected m_CommercialName1 As String

        Public Property CommercialName1() As String
            Get
                Return m_CommercialName1
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CommercialName1, value, "CommercialName1", True)
            End Set
        End Property

        <DataField("code", True)> _
        <DataMember(Name:="Code", EmitDefaultValue:=False)> _
        Protected m_Code As String

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Code, value, "Code", True)
            End Set
        End Property

#End Region

#Region " Serialization Handlers "

        ''' <summary>
        ''' For example, a Code of " " becomes Nothing here and is not written. OnSerializedMethod
        ''' then turns it into String.Empty.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_CommercialName1) Then m_CommercialName1 = Nothing

            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing

        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_CommercialName1 Is Nothing Then m_CommercialName1 = String.Empty

            If m_Code Is Nothing Then m_Code = String.Empty

        End Sub

        ''' <summary>
        ''' Sets String.Empty into either string left Nothing by a stream that lacked it, since the
        ''' constructor is not run during deserialization.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_CommercialName1 Is Nothing Then m_CommercialName1 = String.Empty

            If m_Code Is Nothing Then m_Code = String.Empty

        End Sub

#End Region

    End Class
End Namespace
