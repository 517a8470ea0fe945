' Holds the user tied to a claim: office, login domain and name, plus personnel and adjuster types
' taken from the claims enums. Every member uses EmitDefaultValue False and has a plain get and
' set pair.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims

Namespace Objects.Claims
    ''' <summary>
    ''' Legacy User Object
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="LegacyUser")> _
    Public Class LegacyUser

        <DataMember(EmitDefaultValue:=False, Name:="Office")>
        Protected m_Office As String = String.Empty
        ''' <summary>
        ''' The String.Empty initializers do not make these members optional on the wire. Only
        ''' Nothing is a string's default, so an empty Office, LoginDomain or LoginName is still
        ''' written. Only a value explicitly set to Nothing is dropped.
        ''' </summary>
        Public Property Office() As String
            Get
                Return m_Office
            End Get
            Set(ByVal value As String)
                m_Office = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="LoginDomain")>
        Protected m_LoginDomain As String = String.Empty
        Public Property LoginDomain() As String
            Get
                Return m_LoginDomain
            End Get
            Set(ByVal value As String)
                m_LoginDomain = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="LoginName")>
        Protected m_LoginName As String = String.Empty
        Public Property LoginName() As String
            Get
                Return m_LoginName
            End Get
            Set(ByVal value As String)
                m_LoginName = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="PersonnelType")>
        Protected m_PersonnelType As ClaimsPersonnelType
        ''' <summary>
        ''' PersonnelType and AdjusterType are omitted when they hold the enum's 0 value, and a
        ''' reader then sees 0 again.
        ''' </summary>
        Public Property PersonnelType() As ClaimsPersonnelType
            Get
                Return m_PersonnelType
            End Get
            Set(ByVal value As ClaimsPersonnelType)
                m_PersonnelType = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="AdjusterType")>
        Protected m_AdjusterType As ClaimsAdjusterType
        Public Property AdjusterType() As ClaimsAdjusterType
            Get
                Return m_AdjusterType
            End Get
            Set(ByVal value As ClaimsAdjusterType)
                m_AdjusterType = value
            End Set
        End Property

    End Class
End Namespace
