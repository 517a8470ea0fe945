' Holds one producer record: five integer ids (AgencyProducerId, AgencyId, CompanyId, StateId,
' LobId), a display name, a code and a Boolean status, exchanged as a data contract. Every setter
' hands its field, the new value and the property name to the inherited SetFieldValue rather than
' assigning directly. The serialization callbacks run in order around each write. Blank strings
' are nulled so that EmitDefaultValue:=False drops them, then set back to String.Empty. The same
' reset runs after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Lookup
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), IdField()> _
    Public Class GetProducers
        Inherits InsObject

        ''' <summary>
        ''' With EmitDefaultValue:=False, an id of 0 is left out of the serialized output and reads
        ''' back as 0, so a zero id and an absent id cannot be told apart.
        ''' </summary>
        <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)> Private m_AgencyProducerId As Int32
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Int32
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Int32
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> Private m_StateId As Int32
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> Private m_LobId As Int32
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)> Private m_DisplayName As String
        <DataMember(Name:="Code", EmitDefaultValue:=False)> Private m_Code As String
        ''' <summary>
        ''' A False status is likewise left out of the output and comes back as False.
        ''' </summary>
        <DataMember(Name:="Status", EmitDefaultValue:=False)> Private m_Status As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property AgencyProducerId() As Int32
            Get
                Return m_AgencyProducerId
            End Get
            Set(ByVal Value As Int32)
                ' Each setter in this class passes the property's own name and True to
                ' SetFieldValue; a new property should follow the same pattern.
                SetFieldValue(m_AgencyProducerId, Value, "AgencyProducerId", True)
            End Set
        End Property

        Public Property AgencyId() As Int32
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_AgencyId, Value, "AgencyId", True)
            End Set
        End Property

        Public Property CompanyId() As Int32
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_CompanyId, Value, "CompanyId", True)
            End Set
        End Property

        Public Property StateId() As Int32
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_StateId, Value, "StateId", True)
            End Set
        End Property

        Public Property LobId() As Int32
            Get
                Return m_LobId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_LobId, Value, "LobId", True)
            End Set
        End Property

        Public Property DisplayName() As String
            Get
                Return m_DisplayName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_DisplayName, Value, "DisplayName", True)
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Code, Value, "Code", True)
            End Set
        End Property

        Public Property Status() As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_Status, Value, "Status", True)
            End Set
        End Property

        ''' <summary>
        ''' Blank means null, empty or whitespace only. For example, a DisplayName of "   " becomes
        ''' Nothing here, so it is omitted from the output, and OnSerializedMethod then sets it to
        ''' String.Empty rather than back to the spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_DisplayName) Then
                m_DisplayName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Code) Then
                m_Code = Nothing
            End If
        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_DisplayName Is Nothing Then
                m_DisplayName = String.Empty
            End If
            If m_Code Is Nothing Then
                m_Code = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A payload that omitted DisplayName or Code leaves the field Nothing after reading; this
        ''' step turns it into String.Empty, so a freshly deserialized object returns empty strings
        ''' for them.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_DisplayName Is Nothing Then
                m_DisplayName = String.Empty
            End If
            If m_Code Is Nothing Then
                m_Code = String.Empty
            End If
        End Sub

    End Class

End Namespace
