' Links a downloaded claim, by its claim control ID, to one activity code ID; both integers are
' written through the inherited SetFieldValue and serialized as DataMember fields.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.Security.Permissions

Namespace Objects.ThirdParty.IVANS.ClaimsDownload
<Serializable()>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class ClaimActivity
    Inherits InsObject

    <DataMember()>
    <DataField("claimcontrol_id", True)>
    Dim m_ClaimControlId As Int32
    <DataMember()>
    <DataField("claimactivitycode_id", True)>
    Dim m_ClaimActivityCodeId As Int32

    Sub New()
    End Sub

    Public Property ClaimControlId As Int32
        Get
            Return m_ClaimControlId
        End Get
        Set(value As Int32)
            SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
        End Set
    End Property
    Public Property ClaimActivityCodeId As Int32
        Get
            Return m_ClaimActivityCodeId
        End Get
        Set(value As Int32)
            SetFieldValue(m_ClaimActivityCodeId, value, "ClaimActivityCodeId")
        End Set
    End Property


    ''' <summary>
    ''' All three serialization hooks are empty. With only integer fields there is no blank text to
    ''' map to Nothing or back to String.Empty, unlike the adjuster and payment records.
    ''' </summary>
    <OnSerializing>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    <OnSerialized>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    <OnDeserialized>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub

End Class
End Namespace
