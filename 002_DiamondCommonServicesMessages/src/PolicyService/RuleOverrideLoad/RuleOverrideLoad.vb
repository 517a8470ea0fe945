' Defines the wire contract for RuleOverrideLoad: a request carrying a policy id and a response
' returning a list of PolicyRuleOverride entries, each wrapped in a message class named after the
' operation.
Imports System.Collections.Generic

Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects.RuleEngine

Namespace PolicyService.RuleOverrideLoad

#Region " Message Data "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        #Region " Methods "

		<DataMember(EmitDefaultValue:=False)>
		Public Property PolicyId As Integer

		#End Region

    End Class

	<DataContract()>
	<KnownType(GetType(PolicyRuleOverride))>
	Public Class ResponseData
        Inherits ResponseDataBase

        #Region " Methods "

		''' <summary>
		''' A Nothing list is omitted and arrives as Nothing, while an empty list is sent and
		''' arrives empty.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property Entries As List(Of PolicyRuleOverride)

        #End Region

    End Class

#End Region

#Region " Messages "

	<MessageContract(WrapperName:="RuleOverrideLoad.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="RuleOverrideLoad.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

#End Region

End Namespace
