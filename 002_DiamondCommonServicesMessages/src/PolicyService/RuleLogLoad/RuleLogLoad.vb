' Defines the wire contract for RuleLogLoad: the request carries a policy id, a flag for including
' all entries and an optional rule category, and the response returns lists of PolicyRuleLog
' entries and RuleVersion objects.
Imports System.Collections.Generic

Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects.RuleEngine

Imports Ralrolor.RuleEngine.Common.Objects.RuleData

Namespace PolicyService.RuleLogLoad

#Region " Message Data "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        #Region " Methods "

		<DataMember(EmitDefaultValue:=False)>
		Public Property IncludeAllEntries As Boolean

		<DataMember(EmitDefaultValue:=False)>
		Public Property PolicyId As Integer

		''' <summary>
		''' Being nullable, RuleCategoryId defaults to Nothing, so only Nothing is omitted; a
		''' category of 0 is still sent, unlike the Integer PolicyId, where 0 is dropped.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property RuleCategoryId As Integer?

		#End Region

    End Class

    <DataContract()>
    <KnownType(GetType(PolicyRuleLog))>
    <KnownType(GetType(RuleVersion))>
    Public Class ResponseData
        Inherits ResponseDataBase


        #Region " Methods "

		<DataMember(EmitDefaultValue:=False)>
		Public Property Entries As List(Of PolicyRuleLog)

		<DataMember(EmitDefaultValue:=False)>
		Public Property RuleVersions As List(Of RuleVersion)

        #End Region

    End Class

#End Region

#Region " Messages "

	<MessageContract(WrapperName:="RuleLogLoad.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="RuleLogLoad.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

#End Region

End Namespace
