' Contracts for fetching cache monitor editions. The request is empty. The reply implements
' ICacheEditionInfo, so code that works against that interface can read its Configuration and
' Editions dictionary directly.
Imports System.ServiceModel
Imports System.Runtime.Serialization


Namespace UtilityService.GetCacheMonitorEditions

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

	End Class

	<DataContract()> _
	Public Class ResponseData
        Inherits ResponseDataBase
        Implements Common.Utility.Caching.ICacheEditionInfo

        ''' <summary>
        ''' DataContractSerializer does not run constructors when it deserializes, so this empty
        ''' dictionary exists only on objects built in code.
        ''' </summary>
        Public Sub New()
            Me.Editions = New Dictionary(Of Integer, Integer)
        End Sub

        <DataMember(EmitDefaultValue:=False)> Public Property Configuration As Common.Utility.Caching.CacheMonitorConfiguration Implements Common.Utility.Caching.ICacheEditionInfo.Configuration
        ''' <summary>
        ''' An Editions value of Nothing is omitted and stays Nothing on the receiving side, but an
        ''' empty dictionary is still sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property Editions As Dictionary(Of Integer, Integer) Implements Common.Utility.Caching.ICacheEditionInfo.Editions
    End Class

	<MessageContract(WrapperName:="GetCacheMonitorEditions.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="GetCacheMonitorEditions.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
