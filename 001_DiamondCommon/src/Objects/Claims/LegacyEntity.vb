' Base type for people and parties on a claim, holding a name, an address and lists of phones and
' emails. Each getter creates an empty object or list when its field is Nothing, so subclasses
' such as LegacyDriverApplicant and their callers get a value from the property. The fields are
' Protected, so a subclass reading a field directly can still see Nothing where the property would
' not.
Imports System.Runtime.Serialization

Namespace Objects.Claims
    ''' <summary>
    ''' Base Legacy entity class.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="LegacyEntity")> _
    Public Class LegacyEntity
        ''' <summary>
        ''' Name
        ''' </summary>
        <DataMember(Name:="Name")>
        Protected m_Name As LegacyName
        Public Property Name() As LegacyName
            Get
                If m_Name Is Nothing Then m_Name = New LegacyName

                Return m_Name
            End Get
            Set(ByVal value As LegacyName)
                ' EmitDefaultValue is left at its default here. A field that is still Nothing at
                ' serialization time is therefore written as an explicit nil element rather than
                ' left out.
                m_Name = value
            End Set
        End Property

        ''' <summary>
        ''' Address
        ''' </summary>
        <DataMember(Name:="Address")>
        Protected m_Address As LegacyAddress
        Public Property Address() As LegacyAddress
            Get
                If m_Address Is Nothing Then m_Address = New LegacyAddress

                Return m_Address
            End Get
            Set(ByVal value As LegacyAddress)
                m_Address = value
            End Set
        End Property

        ''' <summary>
        ''' Phone numbers
        ''' </summary>
        <DataMember(Name:="Phones")> _
        Protected m_Phones As List(Of LegacyPhone)
        ''' <summary>
        ''' The list is returned by reference, so adding a phone through Phones changes this entity
        ''' directly.
        ''' </summary>
        Public Property Phones() As List(Of LegacyPhone)
            Get
                If m_Phones Is Nothing Then m_Phones = New List(Of LegacyPhone)

                Return m_Phones
            End Get
            Set(ByVal value As List(Of LegacyPhone))
                m_Phones = value
            End Set
        End Property

        ''' <summary>
        ''' Email address
        ''' </summary>
        <DataMember(Name:="Emails")> _
        Protected m_Emails As List(Of LegacyEmail)
        Public Property Emails() As List(Of LegacyEmail)
            Get
                If m_Emails Is Nothing Then m_Emails = New List(Of LegacyEmail)

                Return m_Emails
            End Get
            Set(ByVal value As List(Of LegacyEmail))
                m_Emails = value
            End Set
        End Property
    End Class
End Namespace
