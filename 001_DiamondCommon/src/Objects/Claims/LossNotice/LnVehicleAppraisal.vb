Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims.LossNotice
'##Claim Loss Notice VehicleAppraisal objects

<Serializable()>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimLossNoticeVehicleAppraisal")>
<DataTable("Connection_Diamond", "ClaimLnAppraisal", "", "claimlnmaster_id", "claimlnimage_num", "claimlnvehicle_num")>
Public Class LnVehicleAppraisal
	Inherits LnAppraisal
End Class
End Namespace
