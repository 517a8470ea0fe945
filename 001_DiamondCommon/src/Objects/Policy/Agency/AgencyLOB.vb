' Extends CompanyStateLOBAgency with a list key and company, line-of-business and state
' descriptions. Unlike the InsObject-based classes nearby, its setters assign fields directly. The
' serialization callbacks cover only the three description strings declared here; they turn blanks
' into Nothing before writing and Nothing into String.Empty after writing and reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Administration

Namespace Objects.Policy.Agency

    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyLob
        Inherits CompanyStateLOBAgency

        ''' <summary>
        ''' ListKey has no DataField attribute, so it is only a serialized member, not mapped to a
        ''' column. A value of 0 is not written because EmitDefaultValue is False.
        ''' </summary>
        <DataMember(Name:="ListKey", EmitDefaultValue:=False)> Protected m_ListKey As Integer
        Public Property ListKey As Integer
            Get
                Return m_ListKey
            End Get
            Set(ByVal value As Integer)
                m_ListKey = value
            End Set
        End Property

        ''' <summary>
        ''' The three description fields use DataField with True as the second argument and map to
        ''' company_name, lobname and state.
        ''' </summary>
        <DataField("company_name", True)> <DataMember(Name:="CompanyDscr", EmitDefaultValue:=False)> Protected m_CompanyDscr As String
        Public Property CompanyDscr As String
            Get
                Return m_CompanyDscr
            End Get
            Set(ByVal value As String)
                m_CompanyDscr = value
            End Set
        End Property

        <DataField("lobname", True)> <DataMember(Name:="LobDscr", EmitDefaultValue:=False)> Protected m_LobDscr As String
        Public Property LobDscr As String
            Get
                Return m_LobDscr
            End Get
            Set(ByVal value As String)
                m_LobDscr = value
            End Set
        End Property

        <DataField("state", True)> <DataMember(Name:="StateDscr", EmitDefaultValue:=False)> Protected m_StateDscr As String
        Public Property StateDscr As String
            Get
                Return m_StateDscr
            End Get
            Set(ByVal value As String)
                m_StateDscr = value
            End Set
        End Property

#Region " Serialization "

        ''' <summary>
        ''' Nulls out blank or whitespace-only descriptions so the serializer omits them. Fields
        ''' inherited from CompanyStateLOBAgency are not handled here.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CompanyDscr) Then m_CompanyDscr = Nothing
            If String.IsNullOrWhiteSpace(m_LobDscr) Then m_LobDscr = Nothing
            If String.IsNullOrWhiteSpace(m_StateDscr) Then m_StateDscr = Nothing
        End Sub

        ''' <summary>
        ''' After writing, puts back String.Empty where the previous step set Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CompanyDscr Is Nothing Then m_CompanyDscr = String.Empty
            If m_LobDscr Is Nothing Then m_LobDscr = String.Empty
            If m_StateDscr Is Nothing Then m_StateDscr = String.Empty
        End Sub

        ''' <summary>
        ''' After reading, replaces Nothing with String.Empty, so a LobDscr missing from the data
        ''' reads as "".
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_CompanyDscr Is Nothing Then m_CompanyDscr = String.Empty
            If m_LobDscr Is Nothing Then m_LobDscr = String.Empty
            If m_StateDscr Is Nothing Then m_StateDscr = String.Empty
        End Sub
#End Region

    End Class

End Namespace
