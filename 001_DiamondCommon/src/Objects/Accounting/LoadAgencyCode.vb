' Holds an agency code together with its company-state-LOB id, agency id, and company, state and
' LOB ids, as a data contract. Setters route through InsObject's SetFieldValue with the property
' name and True. Code is the only String, and the callbacks keep it non-null. A blank Code becomes
' Nothing before writing and is left out, and Nothing becomes String.Empty after writing and after
' reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Accounting
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class LoadAgencyCode
        Inherits InsObject

#Region " Constructor "

        ''' <summary>
        ''' Code is the only reference field, so it is the only one seeded. The five Int32 ids start
        ''' at 0 and are omitted from the output while 0.
        ''' </summary>
        Public Sub New()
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

        ''' <summary>
        ''' CompanyId, StateId and LobId carry a DataMember but no DataField, so they travel in the
        ''' contract with no column name. The three members above them have both attributes.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Int32

        Public Property CompanyId() As Int32
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Int32

        Public Property StateId() As Int32
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_StateId, value, "StateId", True)
            End Set
        End Property

        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As Int32

        Public Property LobId() As Int32
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_LobId, value, "LobId", True)
            End Set
        End Property

#End Region

#Region " Serialization Handlers "

        ''' <summary>
        ''' A null, empty or whitespace Code becomes Nothing so EmitDefaultValue:=False drops it
        ''' from the output.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing

        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing, so a Code of "  " is String.Empty from here on.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_Code Is Nothing Then m_Code = String.Empty

        End Sub

        ''' <summary>
        ''' Covers a stream with no Code member. The constructor does not run during
        ''' deserialization, so without this step the field would stay Nothing.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_Code Is Nothing Then m_Code = String.Empty

        End Sub

#End Region

    End Class
End Namespace
