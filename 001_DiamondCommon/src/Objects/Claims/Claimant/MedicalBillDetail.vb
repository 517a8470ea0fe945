Imports System.Runtime.Serialization

Namespace Objects.Claims.Claimant

    ''' <summary>
    ''' A medical bill detail of a claimant, as the ClaimsService Load/Save/LoadList MedicalBillDetail
    ''' messages carry it.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="MedicalBillDetail")> _
    Public Class MedicalBillDetail
        Inherits InsObject

    End Class

End Namespace
