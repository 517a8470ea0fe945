' Holds one claim contact as a plain data contract: a nested LegacyEntity, an insured flag, a
' where-id, a timestamp and a remark, each in a protected field behind a pass-through property.
' The DataMember names set the serialized shape, and EmitDefaultValue False leaves out any member
' still at its type default. Only Contact does more than pass through, because it creates its
' entity on first read.
Namespace Objects.Claims

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Name:="LegacyContact", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LegacyContact
#Region " Public Class Member Variables "
#Region " Serialized Member Variables "
        ''' <summary>
        ''' Reading Contact fills this field, so a read before serializing makes the Contact member
        ''' appear in the output even when nothing was set.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Contact", EmitDefaultValue:=False)> _
         Protected m_Contact As LegacyEntity
        <System.Runtime.Serialization.DataMember(Name:="ContactInsured", EmitDefaultValue:=False)> _
         Protected m_ContactInsured As Boolean
        <System.Runtime.Serialization.DataMember(Name:="ContactWhereId", EmitDefaultValue:=False)> _
         Protected m_ContactWhereId As Integer
        ''' <summary>
        ''' A DateTime left at its default (DateTime.MinValue) is omitted on write and comes back as
        ''' that same default on read.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ContactWhen", EmitDefaultValue:=False)> _
         Protected m_ContactWhen As DateTime
        ''' <summary>
        ''' Deserialization skips field initializers, so when this member is absent from the input
        ''' the field ends up Nothing rather than String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ContactRemark", EmitDefaultValue:=False)> _
         Protected m_ContactRemark As String = String.Empty
#End Region


#End Region

#Region " Public Class Methods "

#End Region

#Region " Public Class Properties "
        Public Property Contact() As LegacyEntity
            Get
                ' Never returns Nothing: assigning Nothing through the setter lasts only until the
                ' next read, which swaps in a new empty LegacyEntity.
                If m_Contact Is Nothing Then
                    m_Contact = New LegacyEntity
                End If
                Return m_Contact
            End Get
            Set(ByVal value As LegacyEntity)
                m_Contact = value
            End Set
        End Property
        Public Property ContactInsured() As Boolean
            Get
                Return m_ContactInsured
            End Get
            Set(ByVal value As Boolean)
                m_ContactInsured = value
            End Set
        End Property
        Public Property ContactWhereId() As Integer
            Get
                Return m_ContactWhereId
            End Get
            Set(ByVal value As Integer)
                m_ContactWhereId = value
            End Set
        End Property
        Public Property ContactWhen() As DateTime
            Get
                Return m_ContactWhen
            End Get
            Set(ByVal value As DateTime)
                m_ContactWhen = value
            End Set
        End Property
        Public Property ContactRemark() As String
            Get
                Return m_ContactRemark
            End Get
            Set(ByVal value As String)
                m_ContactRemark = value
            End Set
        End Property
#End Region

    End Class

End Namespace
