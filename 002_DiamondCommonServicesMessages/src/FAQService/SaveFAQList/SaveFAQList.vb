' Defines the messages for saving a list of FAQ entries. The request carries a collection of
' Question objects, and the response reports one success flag. Request and Response wrap the data
' classes in MessageContract envelopes through generic base types.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Portal.FrequentlyAskedQuestions

Namespace FAQService.SaveFAQList

    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="FAQList", EmitDefaultValue:=False)> Protected m_FAQList As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.Question)

        Public Property FAQList() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.Question)
            Get
                ' Returned as stored with no lazy creation, so it is Nothing until a collection is
                ' assigned or received.
                Return m_FAQList
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.Question))
                m_FAQList = value
            End Set
        End Property

    End Class


    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Only True is written. A False result and a missing member both read back as False.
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


    <MessageContract(WrapperName:="SaveFAQList.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="SaveFAQList.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
