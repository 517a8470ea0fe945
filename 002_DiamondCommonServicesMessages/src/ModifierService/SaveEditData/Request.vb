Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Modifiers
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ModifierService.SaveEditData
    ''' <summary>
    ''' A VersionId of 0 and a Nothing ModifierEditor are left off the wire and arrive as their
    ''' defaults.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Instance Fields "

        ''' <summary>
        ''' Fixed wire names decouple the fields from their identifiers. VersionId 5 goes out as a
        ''' VersionId element, while VersionId 0 produces no element at all.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer
        <DataMember(Name:="ModifierEditor", EmitDefaultValue:=False)>
        Private m_ModifierEditor As ModifierEditor
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' Pass-through with no range check, so a negative VersionId is stored and sent.
        ''' </summary>
        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property
        ''' <summary>
        ''' Holds whatever editor the caller supplies, and no check rejects Nothing before the
        ''' request is sent.
        ''' </summary>
        Public Property ModifierEditor() As ModifierEditor
            Get
                Return m_ModifierEditor
            End Get
            Set(value As ModifierEditor)
                m_ModifierEditor = value
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' Wrapper element name for the request body, and the service side must use the same string.
    ''' </summary>
    <MessageContract(WrapperName:="SaveEditData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
