' Defines the messages that delete a single FAQ by its id and report a Success flag. The fields
' are Protected and serialized under their DataMember names.
Imports System.Runtime.Serialization

Namespace FAQService.DeleteFAQItem
''' <summary>
''' The FAQId is sent only when non-zero. An unset id reaches the service as 0.
''' </summary>
Public Class RequestData
    Inherits RequestDataBase

#Region "Public Constructors"

#Region "Protected Fields"

    ' Serialized
    <DataMember(Name:="FAQId", EmitDefaultValue:=False)> _
    Protected m_FAQId As Integer

#End Region

#End Region

#Region "Public Properties"

    Public Property FAQId As Integer
        Get
            Return Me.m_FAQId
        End Get
        Set(value As Integer)
            Me.m_FAQId = value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' A False Success is not written; the receiver reads False either way.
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

<ServiceModel.MessageContract(WrapperName:="DeleteFAQItem.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

<ServiceModel.MessageContract(WrapperName:="DeleteFAQItem.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
