' Carries the result of a save-new call, a success flag and a rating version id, each omitted from
' the message while at its default.
Imports System.Runtime.Serialization

Namespace ConfigurableBookService.SaveNew
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' A zero id is not emitted, so the receiver cannot tell a zero id apart from one that was
        ''' never set.
        ''' </summary>
        <DataMember(Name:="RatingVersionId", EmitDefaultValue:=False)>
        Private m_RatingVersionId As Int32

        Public Sub New()

        End Sub

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property RatingVersionId As Int32
            Get
                Return m_RatingVersionId
            End Get
            Set(value As Int32)
                m_RatingVersionId = value
            End Set
        End Property

    End Class

End Namespace
