' Messages for saving one RedbookLookup entry and reporting whether the operation succeeded.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.VehicleInfoLookup
Imports Diamond.Common.Objects
Imports System.ServiceModel

Namespace VinService.SaveRedbookEntry
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Entry", EmitDefaultValue:=False)> Private m_Entry As RedbookLookup

        ''' <summary>
        ''' No default instance is created, so Entry stays Nothing unless set, and a Nothing entry
        ''' is left out of the message.
        ''' </summary>
        Public Property Entry() As RedbookLookup
            Get
				Return m_Entry
			End Get
			Set
				m_Entry = Value
			End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> Private m_OperationSuccessful As Boolean

        ''' <summary>
        ''' A False result is not written, and the receiver reads it as False anyway.
        ''' </summary>
        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set
                m_OperationSuccessful = Value
            End Set
        End Property

	End Class


    <MessageContract(WrapperName:="SaveRedbookEntry.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

    <MessageContract(WrapperName:="SaveRedbookEntry.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
