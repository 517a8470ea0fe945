' Holds one row linking an agency to a company by two integer ids, plus the company's name; every
' setter is routed through the inherited SetFieldValue. The name is kept non-null in memory: it
' starts as String.Empty and is swapped to Nothing only while being serialized, and only when
' blank, so that EmitDefaultValue:=False drops it. It is set back to String.Empty after
' serialization, or when deserialization finds it missing.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes


Namespace Objects.AgencyAdministration

    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyCompanies
        Inherits InsObject

        ''' <summary>
        ''' Both ids default to 0, which EmitDefaultValue:=False leaves out of the data contract
        ''' output, and a missing id reads back as 0.
        ''' </summary>
        <DataField("agency_id")> <DataMember(Name:="AgencyID", EmitDefaultValue:=False)> Protected m_AgencyID As Integer
        Public Property AgencyID() As Integer
            Get
                Return m_AgencyID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyID, value, "AgencyID", True)
            End Set
        End Property
        <DataField("company_id")> <DataMember(Name:="CompanyID", EmitDefaultValue:=False)> Protected m_CompanyID As Integer
        Public Property CompanyID() As Integer
            Get
                Return m_CompanyID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyID, value, "CompanyID", True)
            End Set
        End Property


        <DataField("company_name")> <DataMember(Name:="CompanyName", EmitDefaultValue:=False)> Protected m_CompanyName As String
        Public Property CompanyName() As String
            Get
                Return m_CompanyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CompanyName, value, "CompanyName", True)
            End Set
        End Property

        Public Sub New()
            m_CompanyName = String.Empty
        End Sub
        ''' <summary>
        ''' Convert "" to null, so no value is serialized.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A name of "" or "  " becomes Nothing here, so CompanyName is omitted from the
            ' output; a reader then gets String.Empty from OnDeserializedMethod, never the
            ' original spaces.
            If String.IsNullOrWhiteSpace(m_CompanyName) Then m_CompanyName = Nothing
        End Sub
        ''' <summary>
        ''' Convert null to "", so no value isn't serialized.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
        End Sub
        ''' <summary>
        ''' Convert missing value to "".
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
        End Sub
    End Class

End Namespace
