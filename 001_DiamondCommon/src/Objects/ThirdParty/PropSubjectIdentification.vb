' Groups a subject's personal identification and telephone details as two child objects. Both are
' created lazily on first read and are also registered in a cached Children list by name, with a
' getter and setter delegate for each.
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine

Namespace Objects.ThirdParty
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PropSubjectIdentification
        Inherits InsObject
        <DataMember(Name:="PersonalIdentification", EmitDefaultValue:=False)> _
        Private m_PersonalIdentification As PersonalIdentification
        <DataMember(Name:="TelephoneInfo", EmitDefaultValue:=False)> _
        Private m_TelephoneInfo As TelephoneInformation
        <NonSerialized()> _
        Private m_Children As Children(Of PropSubjectIdentification)

        ''' <summary>
        ''' The getter never returns Nothing. On first read it builds a default instance and calls
        ''' ResetIsChanged on it before returning it. The same pattern is used for TelephoneInfo.
        ''' </summary>
        Public Property PersonalIdentification As PersonalIdentification
            Get
                If m_PersonalIdentification Is Nothing Then
                    m_PersonalIdentification = New PersonalIdentification()
                    m_PersonalIdentification.ResetIsChanged()
                End If
                Return m_PersonalIdentification
            End Get
            Set(ByVal Value As PersonalIdentification)
                SetFieldValue(m_PersonalIdentification, Value, "PersonalIdentification", False)
            End Set
        End Property
        Public Property TelephoneInfo As TelephoneInformation
            Get
                If m_TelephoneInfo Is Nothing Then
                    m_TelephoneInfo = New TelephoneInformation()
                    m_TelephoneInfo.ResetIsChanged()
                End If
                Return m_TelephoneInfo
            End Get
            Set(ByVal Value As TelephoneInformation)
                SetFieldValue(m_TelephoneInfo, Value, "TelephoneInfo", False)
            End Set
        End Property
        ''' <summary>
        ''' The list is built once per instance and cached. It wraps MyBase.Children and adds the
        ''' two members in this order. The field is excluded from serialization, so after a read it
        ''' is Nothing and gets rebuilt on first access. Calling a registered getter goes through
        ''' the lazy properties and so creates the child.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of PropSubjectIdentification)(MyBase.Children)
                    m_Children.Add(Of PersonalIdentification)("PersonalIdentification", Function(x) x.PersonalIdentification, Sub(x, y) x.PersonalIdentification = y)
                    m_Children.Add(Of TelephoneInformation)("TelephoneInfo", Function(x) x.TelephoneInfo, Sub(x, y) x.TelephoneInfo = y)
                End If

                Return m_Children
            End Get
        End Property
    End Class

End Namespace
