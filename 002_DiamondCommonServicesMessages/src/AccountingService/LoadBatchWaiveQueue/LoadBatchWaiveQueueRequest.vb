Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.LoadBatchWaiveQueue
    ''' <summary>
    ''' LoadBatchWaiveQueue Request     
    ''' </summary>    
    <MessageContract(WrapperName:="LoadBatchWaiveQueue.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    '''<summary>
    ''' RequestData is holds a information to make a request
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

		' ***********************************************
		' * Data Contract Member Variables
		' ***********************************************

	End Class
End Namespace
