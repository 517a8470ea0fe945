Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims.LossNotice
'##Claim Loss Notice PropertyAppraisal objects

<Serializable()>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimLossNoticePropertyAppraisal")>
<DataTable("Connection_Diamond", "ClaimLnAppraisal", "", "claimlnmaster_id", "claimlnimage_num", "claimlnproperty_num")>
Public Class LnPropertyAppraisal
    Inherits LnAppraisal
End Class
End Namespace
