Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal.FrequentlyAskedQuestions

Namespace PortalConfigurationService.FrequentlyAskedQuestionCategoryTypeLoad

    ''' <summary>
    ''' CompanyId is nullable: Nothing sends no filter, while 0 is sent as a value.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits LoadRequestDataBase

        ''' <summary>
        ''' Filters returned items on the supplied company object
        ''' identifier.
        ''' This property is an search criteria and optional for input.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataMember(EmitDefaultValue:=False)>
        Public Property CompanyId() As Nullable(Of Integer)

        ''' <summary>
        ''' Indicates whether to exclude
        ''' items that are no longer available (deactivated) from the returned
        ''' collection. By default only active items are returned
        ''' (set to “True”). This property is
        ''' optional for input.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ExcludeInactiveItems() As Boolean = True

    End Class


    ''' <summary>
    ''' KnownType registers CategoryType with the serializer for items held by the generic base.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(CategoryType))>
    Public Class ResponseData
        Inherits LoadResponseDataBase(Of CategoryType)
    End Class


    ''' <summary>
    ''' Clients match on this wrapper name, so renaming it breaks existing callers.
    ''' </summary>
    <MessageContract(WrapperName:="FrequentlyAskedQuestionCategoryTypeLoad.Request")>
    Public Class Request
        Inherits LoadRequestBase(Of RequestData)
    End Class


    <MessageContract(WrapperName:="FrequentlyAskedQuestionCategoryTypeLoad.Response")>
    Public Class Response
        Inherits LoadResponseBase(Of CategoryType, ResponseData)
    End Class

End Namespace
