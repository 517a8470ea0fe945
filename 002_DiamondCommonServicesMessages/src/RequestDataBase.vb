' Common base type for request payloads; adds no members to RequestResponseDataBase.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

<Serializable()>
<DataContract()>
Public Class RequestDataBase
    Inherits RequestResponseDataBase

End Class
