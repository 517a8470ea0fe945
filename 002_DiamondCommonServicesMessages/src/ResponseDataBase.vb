' Common base type for response payloads; adds no members to RequestResponseDataBase.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

<Serializable()>
<DataContract()>
Public Class ResponseDataBase
    Inherits RequestResponseDataBase

End Class
