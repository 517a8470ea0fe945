Imports System.Runtime.Serialization

Namespace StaticDataManager.ClearSystemData

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' DO NOT MODIFY.  This code is auto-generated.  If modifications/extensions
    ''' are required, add code to subclasses.
    ''' </summary>
    ''' ------------------------------------------------------------------------
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

    End Class

End Namespace
