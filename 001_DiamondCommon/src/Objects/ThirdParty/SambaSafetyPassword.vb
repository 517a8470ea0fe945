' Holds one stored password row, identified by SambaSafetyPasswordId and linked to a
' ThirdPartyEnvironmentTypeId and a UsersId. The fields are tagged for the SambaSafetyPassword
' table on Connection_Company, with sambasafetypassword_id as its key. Every setter goes through
' the inherited SetFieldValue. The callbacks drop a blank password from the serialized output and
' set it to String.Empty after each write and each read.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "SambaSafetyPassword")>
    <DataTable("Connection_Company", "SambaSafetyPassword", "sambasafetypassword_id", "sambasafetypassword_id")>
    Partial Public Class SambaSafetyPassword
        Inherits InsTableObject

        <DataField("sambasafetypassword_id")>
        <DataMember(Name:="SambaSafetyPasswordId", EmitDefaultValue:=False)>
        Protected m_SambaSafetyPasswordId As IdValue

        ''' <summary>
        ''' With EmitDefaultValue off, an environment type id of 0, like a UsersId of 0, is omitted
        ''' from the output and reads back as 0.
        ''' </summary>
        <DataField("thirdpartyenvironmenttype_id")>
        <DataMember(Name:="ThirdPartyEnvironmentTypeId", EmitDefaultValue:=False)>
        Protected m_ThirdPartyEnvironmentTypeId As Integer

        <DataField("password")>
        <DataMember(Name:="Password", EmitDefaultValue:=False)>
        Private m_Password As String = String.Empty

        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer

        Public Property SambaSafetyPasswordId() As IdValue
            Get
                ' When the field is unset, this returns a new empty IdValue instead of Nothing, so
                ' a fresh record still has an id object to read.
                If m_SambaSafetyPasswordId Is Nothing Then m_SambaSafetyPasswordId = New IdValue
                Return m_SambaSafetyPasswordId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_SambaSafetyPasswordId, value, "SambaSafetyPasswordId", True)
            End Set
        End Property

        Public Property ThirdPartyEnvironmentTypeId() As Integer
            Get
                Return m_ThirdPartyEnvironmentTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ThirdPartyEnvironmentTypeId, value, "ThirdPartyEnvironmentTypeId", True)
            End Set
        End Property

        Public Property Password() As String
            Get
                Return m_Password
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Password, value, "Password", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A whitespace-only password such as " " counts as blank. It is set to Nothing so it
            ' is not written, and OnSerializedMethod then turns it into String.Empty, not back to
            ' " ".
            If String.IsNullOrWhiteSpace(m_Password) Then m_Password = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Password Is Nothing Then m_Password = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A password absent from the stream deserializes as Nothing. This step makes it
            ' String.Empty to match the field initializer.
            If m_Password Is Nothing Then m_Password = String.Empty
        End Sub

    End Class
End Namespace
