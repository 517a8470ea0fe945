' Holds one line-of-business assignment for an agency: agency, line of business, company and state
' ids, plus the line-of-business name. Each setter hands its value to the inherited SetFieldValue.
' LobName is the only string. It starts as String.Empty from the constructor and is Nothing only
' while being written, and only if blank. It becomes String.Empty again after writing, or when it
' is missing on read.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes


Namespace Objects.AgencyAdministration

    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyLOBs
        Inherits InsObject

        ''' <summary>
        ''' Ids of 0 are omitted from the output because EmitDefaultValue is False, and come back as
        ''' 0 when absent.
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

        <DataField("lob_id")> <DataMember(Name:="LobID", EmitDefaultValue:=False)> Protected m_LobID As Integer
        Public Property LobID() As Integer
            Get
                Return m_LobID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LobID, value, "LobID", True)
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


        <DataField("state_id")> <DataMember(Name:="StateID", EmitDefaultValue:=False)> Protected m_StateID As Integer
        Public Property StateID() As Integer
            Get
                Return m_StateID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StateID, value, "StateID", True)
            End Set
        End Property


        ''' <summary>
        ''' LobName is not trimmed; a value like " Auto " is kept as is, and only an all-whitespace
        ''' value is blanked during serialization.
        ''' </summary>
        <DataField("lob_name")> <DataMember(Name:="LobName", EmitDefaultValue:=False)> Protected m_LobName As String
        Public Property LobName() As String
            Get
                Return m_LobName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LobName, value, "LobName", True)
            End Set
        End Property

        Public Sub New()
            m_LobName = String.Empty
        End Sub
        ''' <summary>
        ''' Convert "" to null, so no value is serialized.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_LobName) Then m_LobName = Nothing
        End Sub
        ''' <summary>
        ''' Convert null to "", so no value isn't serialized.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_LobName Is Nothing Then m_LobName = String.Empty
        End Sub
        ''' <summary>
        ''' Convert missing value to "".
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Without this, data written from a blank LobName would deserialize with LobName =
            ' Nothing, because the constructor is not run during deserialization.
            If m_LobName Is Nothing Then m_LobName = String.Empty
        End Sub
    End Class

End Namespace
