' Defines the message for deleting one rating version by its Integer ID, and a response with an
' OperationSuccessful flag. The Request and Response classes add nothing of their own; they bind
' these data classes to the service's message wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Messages

Namespace AdministrationService.DeleteRatingVersion

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' An ID of 0 is not written to the message and arrives as 0. So 0 cannot be told apart
        ''' from an ID that was never set.
        ''' </summary>
        <DataMember(Name:="RatingVersionId", EmitDefaultValue:=False)> _
        Private m_RatingVersionId As Integer
        Public Property RatingVersionId() As Integer
            Get
                Return m_RatingVersionId
            End Get
            Set(ByVal value As Integer)
                m_RatingVersionId = value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub


    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Only a True result appears on the wire. False is implied by the member's absence.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> _
        Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteRatingVersion.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
        Sub New()
            MyBase.New()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteRatingVersion.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.new()
        End Sub
    End Class
End Namespace
