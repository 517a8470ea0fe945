' Holds one company, state and line-of-business combination, with its ids and display names, as a
' data contract. Each setter routes through InsObject's SetFieldValue with the property name and
' True. All five string fields are seeded with String.Empty and kept non-null by the serialization
' callbacks. Blank values are set to Nothing before writing so EmitDefaultValue:=False leaves them
' out, then restored to String.Empty after writing and after reading. The Int32 ids are omitted
' from the output when zero and stay zero on read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Namespace Objects.Accounting
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class CompanyStateLob
        Inherits InsObject
#Region " Constructor "

        ''' <summary>
        ''' Seeds every String field, so callers can read them without a null check. The Int32 ids
        ''' start at 0.
        ''' </summary>
        Public Sub New()

            m_CommercialName = String.Empty
            m_State = String.Empty
            m_StateName = String.Empty
            m_LobName = String.Empty
            m_CompanyStateLobName = String.Empty


        End Sub

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Every DataField attribute in this class passes True as its second argument.
        ''' </summary>
        <DataField("company_id", True)> _
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Int32

        Public Property CompanyId() As Int32
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Int32)
                ' Property names are passed as string literals here rather than through NameOf.
                ' Renaming a property therefore also needs its literal changed by hand.
                SetFieldValue(Of Int32)(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        <DataField("companystate_id", True)> _
        <DataMember(Name:="CompanyStateId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateId As Int32

        Public Property CompanyStateId() As Int32
            Get
                Return m_CompanyStateId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_CompanyStateId, value, "CompanyStateId", True)
            End Set
        End Property

        <DataField("state_id", True)> _
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Protected m_StateId As Int32

        Public Property StateId() As Int32
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_StateId, value, "StateId", True)
            End Set
        End Property

        <DataField("companylob_id", True)> _
        <DataMember(Name:="CompanyLobId", EmitDefaultValue:=False)> _
        Protected m_CompanyLobId As Int32

        Public Property CompanyLobId() As Int32
            Get
                Return m_CompanyLobId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_CompanyLobId, value, "CompanyLobId", True)
            End Set
        End Property

        <DataField("lob_id", True)> _
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Protected m_LobId As Int32

        Public Property LobId() As Int32
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_LobId, value, "LobId", True)
            End Set
        End Property

        <DataField("commercial_name1", True)> _
        <DataMember(Name:="CommercialName", EmitDefaultValue:=False)> _
        Protected m_CommercialName As String

        Public Property CommercialName() As String
            Get
                Return m_CommercialName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CommercialName, value, "CommercialName", True)
            End Set
        End Property

        <DataField("state", True)> _
        <DataMember(Name:="State", EmitDefaultValue:=False)> _
        Protected m_State As String

        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_State, value, "State", True)
            End Set
        End Property

        <DataField("statename", True)> _
        <DataMember(Name:="StateName", EmitDefaultValue:=False)> _
        Protected m_StateName As String

        Public Property StateName() As String
            Get
                Return m_StateName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_StateName, value, "StateName", True)
            End Set
        End Property

        <DataField("lobname", True)> _
        <DataMember(Name:="LobName", EmitDefaultValue:=False)> _
        Protected m_LobName As String

        Public Property LobName() As String
            Get
                Return m_LobName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_LobName, value, "LobName", True)
            End Set
        End Property

        ''' <summary>
        ''' Two separate ids are carried: CompanyStateId from companystate_id and this one from
        ''' companystatelob_id. The wire name is spelled CompanyStateLOBId and must be matched
        ''' exactly by whatever reads the contract.
        ''' </summary>
        <DataField("companystatelob_id", True)> _
        <DataMember(Name:="CompanyStateLOBId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLOBId As Int32

        Public Property CompanyStateLOBId() As Int32
            Get
                Return m_CompanyStateLOBId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_CompanyStateLOBId, value, "CompanyStateLOBId", True)
            End Set
        End Property

        ''' <summary>
        ''' This is the only member with a DataMember but no DataField attribute, so it travels in
        ''' the contract with no column name attached.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobName", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLobName As String

        Public Property CompanyStateLobName() As String
            Get
                Return m_CompanyStateLobName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CompanyStateLobName, value, "CompanyStateLobName", True)
            End Set
        End Property

#End Region

#Region " Serialization Handlers "

        ''' <summary>
        ''' Null, empty or whitespace strings become Nothing so they are skipped on output; for
        ''' example, a State of " " is not written.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_CommercialName) Then m_CommercialName = Nothing

            If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing

            If String.IsNullOrWhiteSpace(m_StateName) Then m_StateName = Nothing

            If String.IsNullOrWhiteSpace(m_LobName) Then m_LobName = Nothing

            If String.IsNullOrWhiteSpace(m_CompanyStateLobName) Then m_CompanyStateLobName = Nothing

        End Sub

        ''' <summary>
        ''' Undoes OnSerializingMethod on the live object. A value that was whitespace-only returns
        ''' as String.Empty, not its original text.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_CommercialName Is Nothing Then m_CommercialName = String.Empty

            If m_State Is Nothing Then m_State = String.Empty

            If m_StateName Is Nothing Then m_StateName = String.Empty

            If m_LobName Is Nothing Then m_LobName = String.Empty

            If m_CompanyStateLobName Is Nothing Then m_CompanyStateLobName = String.Empty

        End Sub

        ''' <summary>
        ''' Strings missing from the stream stay Nothing, because the constructor is not run during
        ''' deserialization. This step restores String.Empty for each of the five string fields.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_CommercialName Is Nothing Then m_CommercialName = String.Empty

            If m_State Is Nothing Then m_State = String.Empty

            If m_StateName Is Nothing Then m_StateName = String.Empty

            If m_LobName Is Nothing Then m_LobName = String.Empty

            If m_CompanyStateLobName Is Nothing Then m_CompanyStateLobName = String.Empty

        End Sub

#End Region
    End Class
End Namespace
