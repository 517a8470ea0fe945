' Holds a level identifier and a description, reports newness without creating the identifier, and
' normalizes a blank description around serialization.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Modifiers
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "ModifierLevel")>
    Public Class ModifierLevel
        Inherits InsObject

#Region "Constructors"
        Sub New()
        End Sub
#End Region

#Region "Properties"
        <DataMember(Name:="ModifierLevel_id", EmitDefaultValue:=False)>
        Protected m_ModifierLevel_id As IdValue
        Public Property ModifierLevel_id As IdValue
            Get
                ' The getter creates and keeps an empty IdValue on first read.
                If m_ModifierLevel_id Is Nothing Then
                    m_ModifierLevel_id = New IdValue()
                End If
                Return m_ModifierLevel_id
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ModifierLevel_id, value, "ModifierLevel_id", True)
            End Set
        End Property

        <DataMember(Name:="Dscr", EmitDefaultValue:=False)>
        Protected m_Dscr As String
        Public Property Dscr As String
            Get
                Return m_Dscr
            End Get
            Set(value As String)
                SetFieldValue(m_Dscr, value, "Dscr", True)
            End Set
        End Property

        Public Overrides ReadOnly Property IsNew As Boolean
            Get
                ' Reads the field rather than the property, so a level with no id counts as new
                ' without an IdValue being created, unlike the getter-based check in ModifierGroup
                ' and ModifierOption.
                Return m_ModifierLevel_id Is Nothing OrElse m_ModifierLevel_id.IsNew
            End Get
        End Property

#End Region

#Region "Serialization"
        ''' <summary>
        ''' Serialization Entry Point
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerializing()>
        Friend Overloads Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Whitespace-only or empty descriptions are set to Nothing so they are not emitted
            ' under EmitDefaultValue False.
            If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
        End Sub

        ''' <summary>
        ''' Serialization Exit Point
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerialized()>
        Friend Overloads Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' After writing, a Nothing description is made empty, so a description of only tabs is
            ' left as an empty string rather than restored.
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

        ''' <summary>
        ''' Serialization Entry Point
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks>Any code here will not be run as deserializaiton does not invoke the constructor</remarks>
        <OnDeserialized()>
        Friend Overloads Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' A description left out of the stream is Nothing on arrival because deserialization
            ' skips the constructor, and this sets it to an empty string.
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub


#End Region

    End Class
End Namespace
