' Links an option to a modifier type, a version and a level through four lazily created
' identifiers plus an ordering integer. Newness depends only on the option and type identifiers.
' The class defines no serialization callbacks, as it has no string members to normalize.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Modifiers
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "ModifierOptionModifierTypeVersionLink")>
    Public Class ModifierOptionModifierTypeVersionLink
        Inherits InsObject

#Region "Constructors"
        Sub New()
        End Sub
#End Region

#Region "Properties"
        <DataMember(Name:="ModifierType_id", EmitDefaultValue:=False)>
        Protected m_ModifierType_id As IdValue
        Public Property ModifierType_id As IdValue
            Get
                ' Every identifier getter in this class creates and stores an empty IdValue on
                ' first read, so none of them returns Nothing.
                If m_ModifierType_id Is Nothing Then
                    m_ModifierType_id = New IdValue()
                End If
                Return m_ModifierType_id
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ModifierType_id, value, "ModifierType_id", True)
            End Set
        End Property

        <DataMember(Name:="Version_id", EmitDefaultValue:=False)>
        Protected m_Version_id As IdValue
        Public Property Version_id As IdValue
            Get
                If m_Version_id Is Nothing Then
                    m_Version_id = New IdValue()
                End If
                Return m_Version_id
            End Get
            Set(value As IdValue)
                SetFieldValue(m_Version_id, value, "Version_id", True)
            End Set
        End Property

        <DataMember(Name:="ModifierOption_id", EmitDefaultValue:=False)>
        Protected m_ModifierOption_id As IdValue
        Public Property ModifierOption_id As IdValue
            Get
                If m_ModifierOption_id Is Nothing Then
                    m_ModifierOption_id = New IdValue()
                End If
                Return m_ModifierOption_id
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ModifierOption_id, value, "ModifierOption_id", True)
            End Set
        End Property

        ''' <summary>
        ''' A TableOrder of 0 is the Integer default, so EmitDefaultValue False omits it on write
        ''' and it reads back as 0.
        ''' </summary>
        <DataMember(Name:="TableOrder", EmitDefaultValue:=False)>
        Protected m_TableOrder As Integer
        Public Property TableOrder As Integer
            Get
                Return m_TableOrder
            End Get
            Set(value As Integer)
                ' Qualifies the field with Me, which has the same effect as the unqualified form
                ' the other setters use.
                SetFieldValue(Me.m_TableOrder, value, "TableOrder", True)
            End Set
        End Property

        <DataMember(Name:="ModifierLevel_id", EmitDefaultValue:=False)>
        Protected m_ModifierLevel_id As IdValue
        Public Property ModifierLevel_id As IdValue
            Get
                If m_ModifierLevel_id Is Nothing Then
                    m_ModifierLevel_id = New IdValue()
                End If
                Return m_ModifierLevel_id
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ModifierLevel_id, value, "ModifierLevel_id", True)
            End Set
        End Property

        Public Overrides ReadOnly Property IsNew As Boolean
            Get
                ' Uses Or, not OrElse, so both getters run and both ids are created even when the
                ' option id is already new. The link is new when either id is new, and Version_id
                ' and ModifierLevel_id play no part.
                Return ModifierOption_id.IsNew Or ModifierType_id.IsNew
            End Get
        End Property
#End Region

    End Class
End Namespace
