' Describes a visual theme as a data-contract object: its name, logo bytes, button style,
' special-control styling, two flags, and tag and attribute collections. Most properties set their
' fields through the inherited SetFieldValue. ThemeTags is created on first read, while the
' Attributes setter replaces Nothing with an empty collection. Compare turns the differences from
' another theme into one sentence in the same format as Site.Compare. The serialization callbacks
' drop a blank ThemeName before writing and restore it as an empty string afterwards.
Imports System.Configuration
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Web.Theme
    <Serializable(), _
       DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
          <KnownType(GetType(ThemeTag))> _
        <KnownType(GetType(Diamond.Common.Composer.Objects.CustomerThemeTag))> _
       Partial Public Class Theme
        Inherits InsObject

#Region "Member Variables"

        ''' <summary>
        ''' EmitDefaultValue False on each member leaves 0, False and Nothing values out of the
        ''' message, so they arrive as those same defaults.
        ''' </summary>
        <DataField("theme_id")> _
        <DataMember(Name:="ThemeId", EmitDefaultValue:=False)> _
        Protected m_ThemeId As Integer

        <DataField("theme_name")> _
        <DataMember(Name:="ThemeName", EmitDefaultValue:=False)> _
        Protected m_ThemeName As String

        <DataField("use_menu_flair")> _
        <DataMember(Name:="UseMenuFlair", EmitDefaultValue:=False)> _
        Protected m_UseMenuFlair As Boolean

        <DataField("use_logo")> _
        <DataMember(Name:="UseLogo", EmitDefaultValue:=False)> _
        Protected m_UseLogo As Boolean

        <DataField("special_control_theme")> _
        <DataMember(Name:="SpecialControl", EmitDefaultValue:=False)> _
        Protected m_SpecialControl As String

        ''' <summary>
        ''' The raw logo image bytes; an empty array and Nothing are treated as different values by
        ''' Compare.
        ''' </summary>
        <DataField("logo")> _
        <DataMember(Name:="Logo", EmitDefaultValue:=False)> _
        Protected m_logo As Byte()

        <DataField("button_style")> _
         <DataMember(Name:="ButtonStyle", EmitDefaultValue:=False)> _
         Protected m_ButtonStyle As String


#End Region

#Region "Properties"

        Public Property ThemeId() As Integer
            Get
                Return m_ThemeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ThemeId, value, "ThemeId", True)
            End Set
        End Property

        Public Property ThemeName() As String
            Get
                Return m_ThemeName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ThemeName, value, "ThemeName", True)
            End Set
        End Property

        Public Property UseMenuFlair() As Boolean
            Get
                Return m_UseMenuFlair
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_UseMenuFlair, value, "UseMenuFlair", True)
            End Set
        End Property

        Public Property UseLogo() As Boolean
            Get
                Return m_UseLogo
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_UseLogo, value, "UseLogo", True)
            End Set
        End Property

        ''' <summary>
        ''' Tags serialize as one collection member. The getter creates an empty InsCollection on
        ''' first read, so callers never see Nothing from ThemeTags.
        ''' </summary>
        <DataMember(Name:="ThemeTags", EmitDefaultValue:=False)> Protected m_ThemeTags As InsCollection(Of ThemeTag)

        Public Overloads Property ThemeTags() As InsCollection(Of ThemeTag)
            Get
                If m_ThemeTags Is Nothing Then m_ThemeTags = New InsCollection(Of ThemeTag)()
                Return m_ThemeTags
            End Get
            Set(ByVal value As InsCollection(Of ThemeTag))
                SetFieldValue(m_ThemeTags, value, "ThemeTags", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter returns m_Attributes unchanged and does not create one itself. The setter
        ''' passes False as SetFieldValue's last argument, where the other setters here pass True.
        ''' </summary>
        Public Overloads Property Attributes As InsCollection(Of WebAttribute)
            Get
                Return m_Attributes
            End Get
            Set(ByVal value As InsCollection(Of WebAttribute))
                'We can't allow setting to a nothing list as that will null reference on next use.
                DefaultAttributesIfNecessary(value)
                SetFieldValue(Of InsCollection(Of WebAttribute))(m_Attributes, value, "Attributes", False)
            End Set
        End Property

        ''' <summary>
        ''' Declared WithEvents, so any Handles clauses on this field follow whichever collection is
        ''' assigned. It has no DataMember attribute, so the data contract does not carry
        ''' attributes.
        ''' </summary>
        Protected WithEvents m_Attributes As InsCollection(Of WebAttribute)

        Public Property SpecialControl() As String
            Get
                Return m_SpecialControl
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialControl, value, "SpecialControl", True)
            End Set
        End Property

        Public Property Logo() As Byte()
            Get
                Return m_logo
            End Get
            Set(ByVal value As Byte())
                SetFieldValue(m_logo, value, "Logo", True)
            End Set
        End Property

        Public Property ButtonStyle() As String
            Get
                Return m_ButtonStyle
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ButtonStyle, value, "ButtonStyle", True)
            End Set
        End Property


#End Region

#Region "Methods"

        ''' <summary>
        ''' Takes the collection ByRef so the caller's variable, here the setter's value, is
        ''' replaced with a new empty collection when it is Nothing.
        ''' </summary>
        Private Sub DefaultAttributesIfNecessary(ByRef attributes As InsCollection(Of WebAttribute))
            If attributes Is Nothing Then
                attributes = New InsCollection(Of WebAttribute)()
            End If
        End Sub


        ''' <summary>
        ''' The name argument only fills the header, for example "Changes to Main's theme: ".
        ''' ThemeId, ThemeTags and Attributes are not compared, and newTheme must not be Nothing.
        ''' </summary>
        Public Function Compare(ByVal newTheme As Theme, ByVal premade As Boolean, ByVal name As String) As String

            Dim finalString As String = ""
            Dim changes As New List(Of String)
            changes.Add("Changes to " + name + "'s theme: ")
            ' For a premade theme only the theme name is reported, and always, even when it
            ' matches the current one, giving "Changes to Main's theme: theme changed to Blue.".
            If premade Then
                changes.Add("theme changed to " + newTheme.ThemeName)
            Else
                If Not newTheme.ButtonStyle = Me.ButtonStyle Then
                    changes.Add("the buttons now look like the buttons from the " + newTheme.ButtonStyle + " family of buttons.")
                End If
                ' Logos count as equal when both references are the same (including both Nothing)
                ' or both arrays hold the same bytes. An old Nothing logo against a new empty
                ' array fails both tests and is reported as changed.
                If Not (newTheme.Logo Is Me.Logo OrElse (newTheme.Logo IsNot Nothing AndAlso Me.Logo IsNot Nothing AndAlso newTheme.Logo.SequenceEqual(Me.Logo))) Then
                    changes.Add("the logo has changed")
                End If
                If Not newTheme.SpecialControl = Me.SpecialControl Then
                    changes.Add("the theming on the special controls have changed")
                End If
                If Not newTheme.UseLogo = Me.UseLogo Then
                    If newTheme.UseLogo Then
                        changes.Add("a logo is now being used")
                    Else
                        changes.Add("a logo is no longer being used")
                    End If

                End If
                If Not newTheme.UseMenuFlair = Me.UseMenuFlair Then
                    If newTheme.UseMenuFlair Then
                        changes.Add("the menu flair icon now appears on the selected item at the root")
                    Else
                        changes.Add("the menu flair icon no longer appears on the selected item at the root")
                    End If

                End If


            End If
            ' Joins the entries exactly as Site.Compare does: commas and "and" for three or more,
            ' " and " for two, and a closing period for one.
            If changes.Count > 3 Then
                For index As Integer = 1 To changes.Count - 2
                    changes(index) = changes(index) + ", "
                Next
                changes(changes.Count - 1) = "and " + changes(changes.Count - 1) + "."
            ElseIf changes.Count = 3 Then
                changes(2) = " and " + changes(2) + "."
            ElseIf changes.Count = 2 Then
                changes(1) = changes(1) + "."
            End If

            ' If nothing was added after the header, the result stays an empty string.
            If changes.Count > 1 Then
                For Each change As String In changes
                    finalString = finalString + change

                Next
            End If
            Return finalString

        End Function

#Region "Serialization Methods"

        ''' <summary>
        ''' Performs initial handling before serialization occurs.
        ''' </summary>
        ''' <remarks>
        ''' This method allows us to set things to null that should not be sent down the wire, to make the message smaller
        ''' </remarks>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Only ThemeName is nulled and restored by these callbacks; SpecialControl and
            ' ButtonStyle keep whatever value they have, so they can be Nothing after
            ' deserialization.
            If String.IsNullOrWhiteSpace(m_ThemeName) Then m_ThemeName = Nothing
        End Sub

        ''' <summary>
        ''' Main serializer. Because we sometimes null out properties to keep the size of the message down, 
        ''' we need this to make sure our properties return default values if they were nulled out.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ThemeName Is Nothing Then m_ThemeName = String.Empty
        End Sub

        ''' <summary>
        ''' Main deserializer. Because we sometimes null out properties to keep the size of the message down, 
        ''' we need this to make sure our properties return default values if they were nulled out.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ThemeName Is Nothing Then m_ThemeName = String.Empty
        End Sub

#End Region

#End Region

    End Class
End Namespace
