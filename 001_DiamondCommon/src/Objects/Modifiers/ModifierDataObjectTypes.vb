' Pairs an object type identifier with a description string, and uses the serialization callbacks
' to omit a blank description on write and to turn a missing one into an empty string both after
' writing and after reading.
Imports System.Runtime.Serialization

Namespace Objects.Modifiers
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ModifierDataObjectTypes
        Inherits InsObject

#Region "Constructors"
        Sub New()
        End Sub
#End Region

#Region "Properties"
        <DataMember(Name:="ObjectType_id", EmitDefaultValue:=False)>
        Protected m_ObjectType_id As IdValue
        Public Property ObjectType_id As IdValue
            Get
                ' The id is created on first read, so this getter never returns Nothing and leaves
                ' the field set.
                If m_ObjectType_id Is Nothing Then
                    m_ObjectType_id = New IdValue()
                End If
                Return m_ObjectType_id
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ObjectType_id, value, "ObjectType_id", True)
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

#End Region

#Region "Serialization"
        ''' <summary>
        ''' Serialization Entry Point
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerializing()>
        Friend Overloads Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            ' A description that is empty or only whitespace is set to Nothing so EmitDefaultValue
            ' False leaves it out; a description of two spaces is therefore sent as absent.
            If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
        End Sub

        ''' <summary>
        ''' Serialization Exit Point
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerialized()>
        Friend Overloads Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Restores Nothing to an empty string after writing, which means a whitespace
            ' description ends up as an empty string, not its old text.
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

        ''' <summary>
        ''' Serialization Entry Point
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks>Any code here will not be run as deserializaiton does not invoke the constructor</remarks>
        <OnDeserialized()>
        Friend Overloads Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' An omitted description is Nothing after reading because no constructor runs, and
            ' this makes it empty.
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub


#End Region

    End Class
End Namespace
