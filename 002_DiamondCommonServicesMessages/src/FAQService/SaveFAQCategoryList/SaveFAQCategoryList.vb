' Defines the messages for saving a list of FAQ categories. The request carries a collection of
' CategoryType objects, and the response reports a single success flag. Request and Response wrap
' the data classes in MessageContract envelopes through generic base types.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Portal.FrequentlyAskedQuestions

Namespace FAQService.SaveFAQCategoryList

    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="FAQCategoryList", EmitDefaultValue:=False)> Protected m_FAQCategoryList As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.CategoryType)

        Public Property FAQCategoryList() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.CategoryType)
            Get
                ' There is no lazy creation here, so this returns Nothing until a list is assigned
                ' or deserialized. Callers must set it before adding items.
                Return m_FAQCategoryList
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.CategoryType))
                m_FAQCategoryList = value
            End Set
        End Property

    End Class


    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is the default and is omitted, so a reader gets False both for a failed save and
        ''' for an absent flag.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Protected m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class


    <MessageContract(WrapperName:="SaveFAQCategoryList.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="SaveFAQCategoryList.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
