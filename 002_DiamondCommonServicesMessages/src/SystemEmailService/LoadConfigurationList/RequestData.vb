' Request data for loading the system email configuration list; it declares no members of its own.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemEmailService.LoadConfigurationList

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Data Elements "

#End Region

#Region " Base Class Support "

#End Region


#Region " Methods "

#End Region


End Class

End Namespace
