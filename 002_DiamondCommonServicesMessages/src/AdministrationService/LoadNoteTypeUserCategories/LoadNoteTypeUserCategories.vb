' Defines the WCF messages for loading the user categories linked to note types. The request sends
' a collection of NotesTypeLink items, and the response returns a collection of
' NotesTypeUserCategoryLink items. Both collection getters create an empty InsCollection on first
' read, so callers can add items or iterate without a Nothing check, even when the member was
' absent from the message. Request and Response wrap the data classes through the generic base
' types.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadNoteTypeUserCategories

    <System.Runtime.Serialization.DataContractAttribute(),
        System.Runtime.Serialization.KnownTypeAttribute(GetType(Common.Objects.Notes.NotesTypeLink))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The field name is plural, but the wire name is the singular NotesTypeId. The field is
        ''' Protected, so derived classes can reach it directly and skip the getter's lazy creation.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="NotesTypeId", EmitDefaultValue:=False), DataFieldAttribute("notestype_id")>
        Protected m_NotesTypeIds As InsCollection(Of Common.Objects.Notes.NotesTypeLink)
        Public Property NotesTypeIds() As InsCollection(Of Common.Objects.Notes.NotesTypeLink)
            Get
                If m_NotesTypeIds Is Nothing Then
                    m_NotesTypeIds = New InsCollection(Of Common.Objects.Notes.NotesTypeLink)
                End If
                Return m_NotesTypeIds
            End Get
            Set(value As InsCollection(Of Common.Objects.Notes.NotesTypeLink))
                ' The setter goes through the base SetFieldValue instead of assigning the field
                ' directly, unlike the response's setter.
                SetFieldValue(m_NotesTypeIds, value, "NotesTypeIds", False)
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContractAttribute(),
            System.Runtime.Serialization.KnownTypeAttribute(GetType(Common.Objects.Administration.NotesTypeUserCategoryLink))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <System.Runtime.Serialization.DataMemberAttribute(Name:="NotesTypeUserCategoryLinks", EmitDefaultValue:=False)>
        Private m_NotesTypeUserCategoryLinks As InsCollection(Of Common.Objects.Administration.NotesTypeUserCategoryLink)
        Public Property NotesTypeUserCategoryLinks As InsCollection(Of Common.Objects.Administration.NotesTypeUserCategoryLink)
            Get
                ' Assigning Nothing through the setter is allowed, because the next read replaces
                ' it with a new empty collection. The getter therefore never returns Nothing.
                If m_NotesTypeUserCategoryLinks Is Nothing Then
                    m_NotesTypeUserCategoryLinks = New InsCollection(Of Common.Objects.Administration.NotesTypeUserCategoryLink)
                End If
                Return m_NotesTypeUserCategoryLinks
            End Get
            Set(value As InsCollection(Of Common.Objects.Administration.NotesTypeUserCategoryLink))
                m_NotesTypeUserCategoryLinks = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadNoteTypeUserCategories.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadNoteTypeUserCategories.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
