' Holds one security question's id and text as a serializable data object, inheriting InsObject
' rather than InsTableObject like the security group classes. The properties read the fields
' directly and write through the inherited SetFieldValue. The serialization callbacks treat a
' blank question as absent on the wire but as an empty string in memory.
Imports System.Runtime.Serialization
Imports System.Web.Services
Imports System.Xml.Serialization
Imports Diamond.Common.Objects

Namespace Objects.Administration
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
 Serializable(),
 Diamond.Common.Attributes.DataTable("Connection_Company", "UserSecurityQuestion", "usersecurityquestion_id", New String() {"usersecurityquestion_id"})>
Public Class UserSecurityQuestion
    Inherits InsObject

#Region "declarations"

    ''' <summary>
    ''' The data member names here are lowercase column-style names, so renaming them changes the
    ''' serialized member names that clients read.
    ''' </summary>
    <Diamond.Common.Attributes.DataField("usersecurityquestion_id")>    <DataMember(Name:="usersecurityquestion_id", EmitDefaultValue:=False)>    Protected m_UserSecurityQuestionID As System.Int32
    ''' <summary>
    ''' Unlike the string fields in the security group classes, m_Question has no initializer, so a
    ''' newly constructed object holds Nothing until it is set or passes through a serialization
    ''' callback.
    ''' </summary>
    <Diamond.Common.Attributes.DataField("question")>    <DataMember(Name:="question", EmitDefaultValue:=False)>    Protected m_Question As System.String

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Question) Then
            m_Question = Nothing
        End If
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_Question Is Nothing Then
            m_Question = String.Empty
        End If
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_Question Is Nothing Then
            m_Question = String.Empty
        End If
    End Sub

    Public Property UserSecurityQuestionID() As System.Int32
        Get
            Return m_UserSecurityQuestionID
        End Get
        Set(Value As System.Int32)
            SetFieldValue(m_UserSecurityQuestionID, Value, "UserSecurityQuestionID", True)
        End Set
    End Property

    Public Property Question() As System.String
        Get
            Return m_Question
        End Get
        Set(Value As System.String)
            SetFieldValue(m_Question, Value, "Question", True)
        End Set
    End Property

#End Region

End Class
End Namespace
