' Holds a vehicle owner on a loss notice as an LnEntity keyed by master id, image number and
' vehicle number, with its phone and email link names given in the Entity attribute.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims.LossNotice
<Serializable()>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimLossNoticeVehicleOwner")>
<DataTable("connection_company", Nothing, Nothing, "claimlnmaster_id", "claimlnimage_num", "claimlnvehicle_num")>
<Entity(Nothing, Nothing, "ClaimLnVehicleOwnerPhoneLink", "ClaimLnVehicleOwnerEmailLink", True, False, False, False, False)>
Public Class LnVehicleOwner
    Inherits LnEntity

    ''' <summary>
    ''' Ties this owner to one vehicle of the loss notice; it is the third key column named in
    ''' DataTable.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="ClaimLnVehicleNum")>
    <DataField("claimlnvehicle_num")>
    Protected m_ClaimLnVehicleNum As Integer
    Public Property ClaimLnVehicleNum() As Integer
        Get
            Return Me.m_ClaimLnVehicleNum
        End Get
        Set(value As Integer)
            SetFieldValue(Me.m_ClaimLnVehicleNum, value, "ClaimLnVehicleNum", True)
        End Set
    End Property

End Class
End Namespace
