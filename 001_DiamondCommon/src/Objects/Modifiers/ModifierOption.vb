' Holds an option identifier and a description, ties newness to the identifier, and around
' serialization omits a blank description and leaves it as an empty string afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Modifiers
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "ModifierOption")>
    Public Class ModifierOption
        Inherits InsObject

#Region "Constructors"
        Sub New()
        End Sub
#End Region

#Region "Properties"
        <DataMember(Name:="ModifierOption_id", EmitDefaultValue:=False)>
        Protected m_ModifierOption_id As IdValue
        Public Property ModifierOption_id As IdValue
            Get
                ' Reading an unset id stores a new IdValue, so the field is not Nothing from then
                ' on and is written on the next serialization.
                If m_ModifierOption_id Is Nothing Then
                    m_ModifierOption_id = New IdValue()
                End If
                Return m_ModifierOption_id
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ModifierOption_id, value, "ModifierOption_id", True)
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
                ' Uses the getter, so calling IsNew on an option without an id creates one and
                ' returns that new IdValue's IsNew result.
                Return ModifierOption_id.IsNew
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
            ' Empty or whitespace descriptions are cleared to Nothing so EmitDefaultValue False
            ' drops them from the output.
            If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
        End Sub

        ''' <summary>
        ''' Serialization Exit Point
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerialized()>
        Friend Overloads Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Runs once writing finishes; a cleared description becomes an empty string, so
            ' whitespace text is not restored.
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

        ''' <summary>
        ''' Serialization Entry Point
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks>Any code here will not be run as deserializaiton does not invoke the constructor</remarks>
        <OnDeserialized()>
        Friend Overloads Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' An omitted description is Nothing after reading since no constructor runs, and it
            ' becomes an empty string here.
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub


#End Region
    End Class
End Namespace
