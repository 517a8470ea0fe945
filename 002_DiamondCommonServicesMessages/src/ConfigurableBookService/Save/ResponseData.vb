' Carries the result of a book save: a success flag and a rating version id, both omitted from the
' message while at their defaults.
Imports System.Runtime.Serialization

Namespace ConfigurableBookService.Save

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is the default and is not emitted, so a failed save and a missing flag both read
        ''' back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        <DataMember(Name:="RatingVersionId", EmitDefaultValue:=False)> _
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
