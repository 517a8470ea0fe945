Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl
    ''' <summary>
    ''' Owner or operator of a claim control vehicle: a claim entity (name, address, phone, e-mail) keyed by
    ''' the claim and the vehicle number.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimControlVehicleEntity", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimControlVehicleEntity", "", "claimcontrol_id", "claimcontrolvehicle_num")>
    Public Class ClaimControlVehicleEntity
        Inherits ClaimEntity

        ''' <summary>
        ''' First key column. The key is claimcontrol_id plus claimcontrolvehicle_num, which gives
        ''' one entity row per vehicle of a claim. A value of 0 is omitted from the serialized
        ''' message.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' Second key column. ACDAppraisalEstimateEntity and ClaimControlVehicleLossAnswer use the
        ''' same column name in the same key position.
        ''' </summary>
        <DataField("claimcontrolvehicle_num")>
        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
        Protected m_ClaimControlVehicleNum As Integer
        ''' <summary>
        ''' claimpayee_id is not one of the key columns listed in the DataTable attribute, so it can
        ''' change without changing which row this is. A value of 0 is not emitted.
        ''' </summary>
        <DataField("claimpayee_id")>
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeId As Integer

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimControlVehicleNum As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlVehicleNum, value, "ClaimControlVehicleNum", True)
            End Set
        End Property

        Public Property ClaimPayeeId As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(value As Integer)
                ' Writes through SetFieldValue with the property name and True, in the same way as
                ' the key properties.
                SetFieldValue(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

    End Class
End Namespace
