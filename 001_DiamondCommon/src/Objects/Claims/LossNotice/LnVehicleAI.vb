' Describes one additional interest on a loss-notice vehicle, adding the vehicle number and the
' interest's own number to what LnAI supplies. It maps to the ClaimLnVehicleAI table, with name,
' address, phone and email link tables named in the Entity attribute. Both properties assign their
' fields directly.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Claims.LossNotice

    <Serializable()>
    <System.Runtime.Serialization.DataContract(Name:="ClaimLossNoticeVehicleAdditionalInterest", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLnVehicleAI", "", New String() {"claimlnmaster_id", "claimlnimage_num", "claimlnvehicle_num", "claimlnvehicleai_num"})>
    <Entity("ClaimLnVehicleAINameLink", "ClaimLnVehicleAIAddressLink", "ClaimLnVehicleAIPhoneLink", "ClaimLnVehicleAIEmailLink", True, False, False, False, False)>
    Public Class LnVehicleAI

        Inherits LnAI

#Region "Class Members"

        ''' <summary>
        ''' An Integer here, while LnVehicle keeps the same column as an IdValue behind UnitNum.
        ''' </summary>
        <DataField("claimlnvehicle_num")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnVehicleNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnVehicleNum As Integer

        <DataField("claimlnvehicleai_num")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnVehicleAINum", EmitDefaultValue:=False)>
        Protected m_ClaimLnVehicleAINum As Integer

#End Region

#Region "Properties"

        Public Property ClaimLnVehicleNum As Integer
            Get
                ' VB names are case-insensitive, so m_claimLnVehicleNum here is the
                ' m_ClaimLnVehicleNum field above, and the same holds for the interest number.
                Return m_claimLnVehicleNum
            End Get
            Set(value As Integer)
                m_claimLnVehicleNum = value
            End Set
        End Property

        Public Property ClaimLnVehicleAINum As Integer
            Get
                Return m_claimLnVehicleAINum
            End Get
            Set(value As Integer)
                m_claimLnVehicleAINum = value
            End Set
        End Property

#End Region

    End Class

End Namespace
