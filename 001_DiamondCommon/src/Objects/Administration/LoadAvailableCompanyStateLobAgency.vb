Imports System.Runtime.Serialization

Namespace Objects.Administration

    ''' <summary>
    ''' One company, state and line of business still open to an agency, as
    ''' LoadAvailableCompanyStateLobAgency returns it. The messages read none of its members, so it
    ''' declares none.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class LoadAvailableCompanyStateLobAgency
        Inherits InsObject

    End Class

End Namespace
