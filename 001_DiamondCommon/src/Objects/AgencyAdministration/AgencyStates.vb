' Records that an agency may work in a state for a company, using three integer ids and the
' state's text. Setters forward to SetFieldValue. The State string is held non-null in memory and
' becomes Nothing only while being serialized, and only if blank, so that EmitDefaultValue:=False
' drops it.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes


Namespace Objects.AgencyAdministration

    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyStates
        Inherits InsObject

        ''' <summary>
        ''' AgencyID, StateID and CompanyID are each omitted when 0, so a round trip returns 0 for
        ''' any id that was never set.
        ''' </summary>
        <DataField("agency_id")> <DataMember(Name:="AgencyID", EmitDefaultValue:=False)> Protected m_AgencyID As Integer
        Public Property AgencyID() As Integer
            Get
                Return m_AgencyID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AgencyID, Value, "AgencyID", True)
            End Set
        End Property

        <DataField("state_id")> <DataMember(Name:="StateID", EmitDefaultValue:=False)> Protected m_StateID As Integer
        Public Property StateID() As Integer
            Get
                Return m_StateID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_StateID, Value, "StateID", True)
            End Set
        End Property

        <DataField("company_id")> <DataMember(Name:="CompanyID", EmitDefaultValue:=False)> Protected m_CompanyID As Integer
        Public Property CompanyID() As Integer
            Get
                Return m_CompanyID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CompanyID, Value, "CompanyID", True)
            End Set
        End Property

        <DataField("state")> <DataMember(Name:="State", EmitDefaultValue:=False)> Protected m_State As String
        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_State, Value, "State", True)
            End Set
        End Property

        Public Sub New()
            m_State = String.Empty
        End Sub
        ''' <summary>
        ''' Convert "" to null, so no value is serialized.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A State of "" or whitespace is written as absent, and OnSerializedMethod then leaves
            ' it as String.Empty, so a whitespace-only State does not survive serialization.
            If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
        End Sub
        ''' <summary>
        ''' Convert null to "", so no value isn't serialized.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_State Is Nothing Then m_State = String.Empty
        End Sub
        ''' <summary>
        ''' Convert missing value to "".
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Covers input with no State member, since the constructor's String.Empty is not
            ' applied when deserialization creates the object.
            If m_State Is Nothing Then m_State = String.Empty
        End Sub
    End Class

End Namespace
