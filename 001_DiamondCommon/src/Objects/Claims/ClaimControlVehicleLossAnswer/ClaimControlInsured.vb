' Maps a claim-control record onto a data table and a data contract. It holds a claim-control id
' and a payee id, and both setters pass through the inherited SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Services.DesignByContract
Imports Diamond.Common.Types
Imports System.Xml.Serialization

Namespace Objects.Claims.ClaimControlVehicleLossAnswer

    ''' <summary>
    ''' Both the data contract and the data table use the name ClaimControlVehicleLossAnswer rather
    ''' than the class name. Serialized payloads keep that name even if the class is renamed.
    ''' </summary>
    <Serializable, DataContract(Name:="ClaimControlVehicleLossAnswer", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("ClaimControlVehicleLossAnswer", Nothing, Nothing, "claimcontrol_id")>
    <Entity("ClaimControlNameLink", "ClaimControlAddressLink", "ClaimControlPhoneLink", "ClaimControlEmailLink", True, False, False, False, False)>
    Public Class ClaimControlInsured

        Inherits ClaimEntity

#Region "DataMembers"

        <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As IdValue

        <DataField("claimpayee_id"), DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> Protected m_ClaimPayeeId As Integer

#End Region

#Region "Properties"

        Public Property ClaimControlId() As IdValue
            Get
                ' Creates an IdValue on first read, so callers never receive Nothing. As a side
                ' effect, reading the property once means the field is no longer Nothing when
                ' serialized.
                If m_ClaimControlId Is Nothing Then m_ClaimControlId = New IdValue
                Return m_ClaimControlId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_ClaimControlId, value, NameOf(ClaimControlId), True)
            End Set
        End Property

        Public Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimPayeeId, value, NameOf(ClaimPayeeId), True)
            End Set
        End Property

#End Region

    End Class

End Namespace
