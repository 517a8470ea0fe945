' Holds one public string constant whose value is the commission service name.
Imports Diamond.Common.Services.Messages
Namespace Global.Constants
    Public Class ServicesConstants
        Public Const CommissionService As String = "CommissionService"

#Region "QueryItemString Constants"

#End Region

    End Class

End Namespace
