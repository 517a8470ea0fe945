Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.CoreLogic

    ''' <summary>
    ''' The fire protection class (PPC) and building code grading (BCEG) found for a location, as the property-data replies carry it.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PPCBCEGInformation
        Inherits InsObject
    End Class

End Namespace
