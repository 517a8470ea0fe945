' Links a users id to a security question id and stores that user's answer, as a serializable data
' object keyed by both ids. The properties read the fields and write through the inherited
' SetFieldValue. The three serialization callbacks make a blank answer an omitted member when
' writing, and String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports System.Web.Services
Imports System.Xml.Serialization
Imports Diamond.Common.Objects

Namespace Objects.Administration
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
 Serializable(),
 Diamond.Common.Attributes.DataTable("Connection_Company", "UsersUserSecurityQuestionLink", "", New String() {"users_id", "usersecurityquestion_id"})>
Public Class UsersUserSecurityQuestionLink
    Inherits InsObject

#Region "declarations"

    ''' <summary>
    ''' UsersId uses a Pascal-case wire name while the other two members use lowercase column-style
    ''' names, so the serialized form mixes both styles.
    ''' </summary>
    <Diamond.Common.Attributes.DataField("users_id")>    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>    Protected m_UsersId As System.Int32
    <Diamond.Common.Attributes.DataField("usersecurityquestion_id")>    <DataMember(Name:="usersecurityquestion_id", EmitDefaultValue:=False)>    Protected m_UserSecurityQuestionID As System.Int32
    ''' <summary>
    ''' With no initializer, Answer is Nothing on a new object until it is set; an answer of only
    ''' spaces is written as absent and comes back as an empty string, not as the spaces.
    ''' </summary>
    <Diamond.Common.Attributes.DataField("answer")>    <DataMember(Name:="answer", EmitDefaultValue:=False)>    Protected m_Answer As System.String

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Answer) Then
            m_Answer = Nothing
        End If
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_Answer Is Nothing Then
            m_Answer = String.Empty
        End If
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_Answer Is Nothing Then
            m_Answer = String.Empty
        End If
    End Sub

    Public Property UsersId() As System.Int32
        Get
            Return m_UsersId
        End Get
        Set(Value As System.Int32)
            SetFieldValue(m_UsersId, Value, "UsersId", True)
        End Set
    End Property

    Public Property UserSecurityQuestionID() As System.Int32
        Get
            Return m_UserSecurityQuestionID
        End Get
        Set(Value As System.Int32)
            SetFieldValue(m_UserSecurityQuestionID, Value, "UserSecurityQuestionID", True)
        End Set
    End Property

    Public Property Answer() As System.String
        Get
            Return m_Answer
        End Get
        Set(Value As System.String)
            SetFieldValue(m_Answer, Value, "Answer", True)
        End Set
    End Property

#End Region

End Class
End Namespace
