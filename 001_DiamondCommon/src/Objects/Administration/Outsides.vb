' Defines an outside auditor entity and a separate key and text pair carrying an auditor id with a
' display name. OutsideAuditor adds only an integer id and an active flag to Entity. Its Entity
' attribute names the name, address, phone and email link types. OutsideAuditorName tags its two
' fields vntKey and vntText. Its hooks leave DisplayName out of the output when blank and set it
' to String.Empty after a save or load.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#End Region

Namespace Objects.Administration

#Region " OutsideAuditor Classes "

<Serializable()>
<DataContract(Name:="OutsideAuditor", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Diamond", "OutsideAuditor", "outsideauditor_id", "outsideauditor_id")>
<Entity("OutsideAuditorNameLink", "OutsideAuditorAddressLink", "OutsideAuditorPhoneLink", "OutsideAuditorEmailLink", True, False, False, False, False)>
Public Class OutsideAuditor
    Inherits Entity

    <DataField("outsideauditor_id")>
    <DataMember(Name:="OutsideAuditorId", EmitDefaultValue:=False)>
    Protected m_OutsideAuditorId As Integer

    <DataField("active")>
    <DataMember(Name:="Active", EmitDefaultValue:=False)>
    Protected m_Active As Boolean



    Public Property OutsideAuditorId() As Integer
        Get
            ' With EmitDefaultValue False, an id of 0 and an Active of False are left out of the
            ' serialized output and read back as those same defaults.
            Return (m_OutsideAuditorId)
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_OutsideAuditorId, Value, "OutsideAuditorId", True)
        End Set
    End Property

    Public Property Active() As Boolean
        Get
            Return (m_Active)
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(m_Active, Value, "Active", True)
        End Set
    End Property

End Class

#End Region

#Region " OutsideAuditorName Classes "

<Serializable()>
<DataContract(Name:="OutsideAuditorName", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class OutsideAuditorName
    Inherits InsObject

    ''' <summary>
    ''' The vntKey and vntText tags differ from the data member names, so serialized callers see
    ''' OutsideAuditorId and DisplayName instead.
    ''' </summary>
    <DataField("vntKey")>
    <DataMember(Name:="OutsideAuditorId", EmitDefaultValue:=False)>
    Protected m_OutsideAuditorId As Integer

    <DataField("vntText")>
    <DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
    Protected m_DisplayName As String


    Public Property OutsideAuditorId() As Integer
        Get
            Return (m_OutsideAuditorId)
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_OutsideAuditorId, Value, "OutsideAuditorId", True)
        End Set
    End Property

    Public Property DisplayName() As String
        Get
            Return (m_DisplayName)
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_DisplayName, Value, "DisplayName", True)
        End Set
    End Property

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' An empty or whitespace-only name becomes Nothing so it is omitted. The next two hooks
        ' turn Nothing into String.Empty, so a name of spaces ends up empty after a save.
        If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
    End Sub

End Class

#End Region
End Namespace
