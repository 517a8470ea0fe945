' Defines the RuleEngineSaveXamlRule reply, holding a single Success flag.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine.Common.Interfaces
Namespace DiamondComposerService.RuleEngineSaveXamlRule

    <DataContract()> _
	Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted; an absent flag reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Public Property Success() As Boolean

    End Class

	''' <summary>
	''' The body element is named RuleEngineSaveXamlRule.Response.
	''' </summary>
	<MessageContract(WrapperName:="RuleEngineSaveXamlRule.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
