Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    ''' <summary>
    ''' The transmission record of an appraisal assignment sent to the auto-claims vendor, as the assignment reply carries it.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ACDTransmission
        Inherits InsObject
    End Class

End Namespace
