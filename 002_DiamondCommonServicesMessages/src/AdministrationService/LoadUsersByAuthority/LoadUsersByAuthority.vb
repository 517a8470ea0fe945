' Defines the WCF messages for loading users by authority. The request sends an authority group
' and a user authority string, and the response returns a collection of DiamondUsers. Around each
' write, OnSerializing turns blank strings into Nothing so they stay off the wire, and
' OnSerialized then restores String.Empty locally. OnDeserialized gives the receiver String.Empty
' for any omitted member. The wrapper names here use an underscore rather than a dot.
Namespace AdministrationService.LoadUsersByAuthority

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)

            ' Restores String.Empty after writing, so the sender's object does not keep Nothing.
            ' Original whitespace is not brought back.
            If m_AuthorityGroup Is Nothing Then
                m_AuthorityGroup = String.Empty
            End If
            If m_UserAuthority Is Nothing Then
                m_UserAuthority = String.Empty
            End If
        End Sub

        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

            ' For example, AuthorityGroup = " " becomes Nothing, so with EmitDefaultValue False
            ' the element is not written. Each string is handled on its own.
            If String.IsNullOrWhiteSpace(m_AuthorityGroup) Then
                m_AuthorityGroup = vbNullString
            End If
            If String.IsNullOrWhiteSpace(m_UserAuthority) Then
                m_UserAuthority = vbNullString
            End If
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)

            ' A member omitted by the sender arrives as Nothing and is replaced by String.Empty,
            ' so both properties read as "" on the receiving side.
            If m_AuthorityGroup Is Nothing Then
                m_AuthorityGroup = String.Empty
            End If

            If m_UserAuthority Is Nothing Then
                m_UserAuthority = String.Empty
            End If

        End Sub

        <System.Runtime.Serialization.DataMemberAttribute(Name:="AuthorityGroup", EmitDefaultValue:=False)> _
        Private m_AuthorityGroup As System.String
        Public Property AuthorityGroup() As System.String
            Get
                Return m_AuthorityGroup
            End Get
            Set(value As System.String)
                m_AuthorityGroup = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="UserAuthority", EmitDefaultValue:=False)> _
        Private m_UserAuthority As System.String
        Public Property UserAuthority() As System.String
            Get
                Return m_UserAuthority
            End Get
            Set(value As System.String)
                m_UserAuthority = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContractAttribute(), _
        System.Runtime.Serialization.KnownTypeAttribute(GetType(Diamond.Common.Objects.Administration.DiamondUsers))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A new response starts with an empty list. A received message that omits the member
        ''' leaves the field Nothing, because initializers do not run during deserialization.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="UsersbyAuthority", EmitDefaultValue:=False)> _
        Private m_UsersbyAuthority As New Diamond.Common.Objects.InsCollection(Of Common.Objects.Administration.DiamondUsers)()
        Public Property UsersbyAuthority As Diamond.Common.Objects.InsCollection(Of Common.Objects.Administration.DiamondUsers)
            Get
                Return m_UsersbyAuthority
            End Get
            Set(value As Diamond.Common.Objects.InsCollection(Of Common.Objects.Administration.DiamondUsers))
                m_UsersbyAuthority = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadUsersByAuthority_Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadUsersByAuthority_Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
