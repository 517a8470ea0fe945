' Holds a group identifier and a description, decides newness from the identifier, and normalizes
' a blank description across the serialization callbacks.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Modifiers
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "ModifierGroup")>
    Public Class ModifierGroup
        Inherits InsObject

#Region "Constructors"
        Sub New()
        End Sub
#End Region

#Region "Properties"
        <DataMember(Name:="ModifierGroup_id", EmitDefaultValue:=False)>
        Protected m_ModifierGroup_id As IdValue
        Public Property ModifierGroup_id As IdValue
            Get
                ' The first read creates and stores an empty IdValue, so the getter never returns
                ' Nothing.
                If m_ModifierGroup_id Is Nothing Then
                    m_ModifierGroup_id = New IdValue()
                End If
                Return m_ModifierGroup_id
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ModifierGroup_id, value, "ModifierGroup_id", True)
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
                ' Goes through the ModifierGroup_id getter, so checking IsNew on a group whose id
                ' was never set creates that id and answers with the fresh IdValue's own IsNew.
                Return ModifierGroup_id.IsNew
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
            ' Blank or whitespace descriptions become Nothing so that EmitDefaultValue False omits
            ' them from the output.
            If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
        End Sub

        ''' <summary>
        ''' Serialization Exit Point
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerialized()>
        Friend Overloads Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' After writing, Nothing becomes an empty string, so a description of one space ends
            ' as an empty string.
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

        ''' <summary>
        ''' Serialization Entry Point
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks>Any code here will not be run as deserializaiton does not invoke the constructor</remarks>
        <OnDeserialized()>
        Friend Overloads Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' A description omitted on write comes back as Nothing, since the member is skipped
            ' and no constructor runs; it is replaced by an empty string.
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub


#End Region

    End Class
End Namespace
