' Defines the messages that delete an FAQ category by its type id and return a Success flag. The
' fields are Protected, so derived classes can reach them directly, and each is serialized through
' its DataMember attribute.
Imports System.Runtime.Serialization

Namespace FAQService.DeleteFAQCategory
''' <summary>
''' A FAQCategoryTypeId of 0 is omitted from the message and read back as 0.
''' </summary>
Public Class RequestData
    Inherits RequestDataBase

#Region "Public Constructors"

#Region "Protected Fields"

    ' Serialized
    <DataMember(Name:="FAQCategoryTypeId", EmitDefaultValue:=False)> _
    Protected m_FAQCategoryTypeId As Integer

#End Region

#End Region

#Region "Public Properties"

    Public Property FAQCategoryTypeId As Integer
        Get
            Return Me.m_FAQCategoryTypeId
        End Get
        Set(value As Integer)
            Me.m_FAQCategoryTypeId = value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Success is False by default and is not written in that case, so a failed delete and a missing
''' flag both read as False.
''' </summary>
Public Class ResponseData
    Inherits ResponseDataBase

#Region "Public Constructors"

#Region "Protected Fields"

    ' Serialized
    <DataMember(Name:="Success", EmitDefaultValue:=False)> _
    Protected m_Success As Boolean

#End Region

#End Region

#Region "Public Properties"

    Public Property Success As Boolean
        Get
            Return Me.m_Success
        End Get
        Set(value As Boolean)
            Me.m_Success = value
        End Set
    End Property

#End Region

End Class

<ServiceModel.MessageContract(WrapperName:="DeleteFAQCategory.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

<ServiceModel.MessageContract(WrapperName:="DeleteFAQCategory.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
