Imports System.Diagnostics
Imports System.Runtime.Serialization

Namespace SupportService.BulkApplyCash

	''' <summary>
	''' The response object received in reply to the BulkApplyCash request.
	''' </summary>
    <DebuggerDisplay("Generic Process Log Id {GenericProcessLogId}")>
	<DataContract()>
	Public Class ResponseData : Inherits ResponseDataBase

#Region " Fields "

        ''' <summary>
        ''' An id of 0 is not written, so the receiver reads 0 whenever no log id was set.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property GenericProcessLogId As Integer

#End Region

	End Class

End Namespace
