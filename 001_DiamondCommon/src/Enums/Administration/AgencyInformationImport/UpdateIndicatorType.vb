' Single-letter update indicators: A, U and D take 1, 2 and 3 by implicit increment, and X is
' explicitly 0.
Imports System.Runtime.Serialization

Namespace Enums.Administration.AgencyInformationImport
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/Administration/AgencyInformationImport")>
<Serializable()>
Public Enum UpdateIndicatorType
    A = 1
    U
    D
    X = 0
End Enum
End Namespace
