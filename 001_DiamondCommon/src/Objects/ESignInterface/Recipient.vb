Imports System.Runtime.Serialization

Namespace Objects.ESignInterface

    ''' <summary>
    ''' One recipient of an e-sign envelope, as the create and status messages carry it.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Recipient
        Inherits InsObject
    End Class

    ''' <summary>
    ''' The signing state of one envelope recipient, as the create, status and resend replies carry it.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RecipientStatus
        Inherits InsObject
    End Class

    ''' <summary>
    ''' A change to one recipient of an envelope that is sent again.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RecipientCorrection
        Inherits InsObject
    End Class

End Namespace
