Option Strict On
Option Explicit On
Option Infer Off

Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Web

Namespace Objects.Web

    ''' <summary>
    ''' Field alias record sent over services. Members marked EmitDefaultValue False are left out of
    ''' the message when they are zero or Nothing, and the receiver reads them back as 0 and
    ''' Nothing.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FieldAlias
        Inherits Diamond.Common.Objects.InsObject

#Region "Member Variables"

        <DataMember(Name:="FieldAliasId", EmitDefaultValue:=False)> _
        Protected m_FieldAliasId As Integer

        <DataMember(Name:="Title", EmitDefaultValue:=False)> _
        Protected m_Title As String

        <DataMember(Name:="Priority", EmitDefaultValue:=False)> _
        Protected m_Priority As Integer

#End Region

#Region "Properties"

        Public Property FieldAliasId() As Integer
            Get
                Return m_FieldAliasId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FieldAliasId, value, "FieldAliasId", True)
            End Set
        End Property

        Public Property Title() As String
            Get
                Return m_Title
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Title, value, "Title", True)
            End Set
        End Property

        Public Property Priority() As Integer
            Get
                Return m_Priority
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Priority, value, "Priority", True)
            End Set
        End Property

#End Region

#Region "Methods"

#Region "Serialization Methods"

        ''' <summary>
        ''' Performs initial handling before serialization occurs.
        ''' </summary>
        ''' <remarks>
        ''' This method allows us to set things to null that should not be sent down the wire, to make the message smaller
        ''' </remarks>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank or whitespace-only title becomes Nothing so its member is left out of the
            ' message.
            If String.IsNullOrWhiteSpace(m_Title) Then m_Title = Nothing
        End Sub

        ''' <summary>
        ''' Main serializer. Because we sometimes null out properties to keep the size of the message down, 
        ''' we need this to make sure our properties return default values if they were nulled out.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and puts empty text back, so the sending object never keeps
            ' Nothing. A whitespace-only title ends as empty text, not its original value.
            If m_Title Is Nothing Then m_Title = String.Empty
        End Sub

        ''' <summary>
        ''' Main deserializer. Because we sometimes null out properties to keep the size of the message down, 
        ''' we need this to make sure our properties return default values if they were nulled out.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An omitted Title arrives as Nothing. It is turned into empty text so readers of a
            ' received alias never see Nothing.
            If m_Title Is Nothing Then m_Title = String.Empty
        End Sub

#End Region

#End Region

    End Class

End Namespace
