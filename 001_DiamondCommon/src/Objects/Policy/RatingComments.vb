' Holds one rating comment: an id, a type code and a description capped at 1024 characters, plus a
' display priority that exists only in memory. Only the description takes part in the
' serialization hooks. A blank description is set to Nothing before writing, and String.Empty is
' restored after writing and after reading.
#Region " Option Statements "

Option Explicit On
Option Strict On

#End Region

#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#End Region

Namespace Objects.Policy

#Region " RatingComments Class "

    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    <DataTable("Connection_Company", "RatingComments", "ratingcomments_id", "ratingcomments_id")>
    <DataFieldMissing("added_date", "pcadded_date", "detailstatuscode_id")>
    Public Class RatingComments
        Inherits InsPolicyObject

#Region " Field Members "


        <DataField("ratingcomments_id")>
        <DataMember(Name:="RatingCommentsId", EmitDefaultValue:=False)>
        Private m_RatingCommentsId As IdValue

        <DataField("description")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

        <DataField("type")>
        <DataMember(Name:="Type", EmitDefaultValue:=False)>
        Protected m_Type As Integer

        ''' <summary>
        ''' Has neither DataField nor DataMember, so the data contract serializer never writes it
        ''' and it is 0 on any object read back in.
        ''' </summary>
        Protected m_DisplayPriority As Integer

#End Region

#Region " Public Properties "

        Public Property RatingCommentsId As IdValue
            Get
                ' Created on first read, so the property never returns Nothing.
                If m_RatingCommentsId Is Nothing Then m_RatingCommentsId = New IdValue()
                Return m_RatingCommentsId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_RatingCommentsId, value, "RatingCommentsId")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                ' The value must not be Nothing, because its Length is read before any check and a
                ' Nothing value raises NullReferenceException.
                Dim newValue As String
                ' Any value over 1024 characters keeps only its first 1024. A 1024-character value
                ' is stored whole, and a 1025-character one becomes 1024.
                If (value.Length > 1024) Then
                    newValue = value.Remove(1024)
                Else
                    newValue = value
                End If
                SetFieldValue(m_Description, newValue, "Description")
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return m_Type
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Type, value, "Type")
            End Set
        End Property

        ''' <summary>
        ''' This property is only used in POS for display purposes at the time of rating.
        ''' </summary>
        Public Property DisplayPriority As Integer
            Get
                Return m_DisplayPriority
            End Get
            Set(ByVal value As Integer)
                ' Passes through SetFieldValue under the name DisplayPriority even though the
                ' field has no storage or wire name.
                SetFieldValue(m_DisplayPriority, value, "DisplayPriority")
            End Set
        End Property

#End Region

#Region " Serialization Events "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' A whitespace-only description is omitted from the output, and the next hook leaves
            ' String.Empty in its place after writing.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' An omitted description arrives as Nothing because the field initializer does not run
            ' during deserialization.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

    End Class

#End Region

End Namespace
