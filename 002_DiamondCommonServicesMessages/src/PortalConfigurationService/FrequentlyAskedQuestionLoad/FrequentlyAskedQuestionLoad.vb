Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal.FrequentlyAskedQuestions

Namespace PortalConfigurationService.FrequentlyAskedQuestionLoad

    ''' <summary>
    ''' CategoryTypeId is nullable: Nothing sends no filter, while 0 is sent as a value.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits LoadRequestDataBase

        ''' <summary>
        ''' Filters returned items on the supplied category type
        ''' identifier.
        ''' This property is optional for input.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataMember(EmitDefaultValue:=False)>
        Public Property CategoryTypeId() As Nullable(Of Integer)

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
    ''' KnownType registers Question with the serializer for items held by the generic base.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Question))>
    Public Class ResponseData
        Inherits LoadResponseDataBase(Of Question)
    End Class


    ''' <summary>
    ''' Clients match on this wrapper name, so renaming it breaks existing callers.
    ''' </summary>
    <MessageContract(WrapperName:="FrequentlyAskedQuestionLoad.Request")>
    Public Class Request
        Inherits LoadRequestBase(Of RequestData)
    End Class


    <MessageContract(WrapperName:="FrequentlyAskedQuestionLoad.Response")>
    Public Class Response
        Inherits LoadResponseBase(Of Question, ResponseData)
    End Class

End Namespace
