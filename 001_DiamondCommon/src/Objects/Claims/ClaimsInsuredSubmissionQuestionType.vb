' Maps a row of the ClaimsInsuredSubmissionQuestionType table, an integer id with a description,
' to a serializable object. Both properties write through SetFieldValue. Three serialization
' callbacks drop a blank description from the output and then replace Nothing with an empty
' string.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims

    <Serializable()>
    <DataContract(Name:="ClaimsInsuredSubmissionQuestionType", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimsInsuredSubmissionQuestionType", "claimsinsuredsubmissionquestiontype_id", _
        New String() {"dscr"})>
    <DataFieldMissing({"pcadded_date", "last_modified_date"})>
    Public Class ClaimsInsuredSubmissionQuestionType
        Inherits InsObject

        Public Sub New()
            MyBase.New()
        End Sub

        <DataField("claimsinsuredsubmissionquestiontype_id")>
        <DataMember(Name:="ClaimsInsuredSubmissionQuestionTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimsInsuredSubmissionQuestionTypeId As Integer
        ''' <summary>
        ''' The id is a plain Integer, so zero is omitted on output and reads back as zero.
        ''' </summary>
        Public Property ClaimsInsuredSubmissionQuestionTypeId As Integer
            Get
                Return m_ClaimsInsuredSubmissionQuestionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimsInsuredSubmissionQuestionTypeId, value, NameOf(ClaimsInsuredSubmissionQuestionTypeId), True)
            End Set
        End Property

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, NameOf(Description), True)
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only descriptions are cleared so they are not written at all.
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This turns the cleared value into an empty string, so after serializing, a
            ' description of "   " is "" on the live object.
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An absent description deserializes to an empty string, never Nothing.
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub
    End Class
End Namespace
