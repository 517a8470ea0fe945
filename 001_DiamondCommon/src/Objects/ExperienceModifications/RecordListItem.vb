' Extends an experience modification file record with a source file name, a selection flag and a
' validation holder, and turns the inherited status values into display text. The status letter is
' matched against fixed codes, while the import status integer is resolved through its enum to a
' Description attribute or member name. Serialization hooks turn a blank file name into Nothing
' before writing and restore an empty string after writing and after reading.
Namespace Objects.ExperienceModifications
<Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<Diamond.Common.Attributes.DataLoader("connection_company", "ExperienceModificationFileRecord")> _
<Diamond.Common.Attributes.DataTable("connection_company", "ExperienceModificationFileRecord", "", "experiencemodificationfile_id", "current_policy")> _
Public Class RecordListItem
    Inherits ExperienceModificationFileRecord

#Region " Fields "
    <Diamond.Common.Attributes.DataField("file_name", True), System.Runtime.Serialization.DataMember(Name:="FileName", EmitDefaultValue:=False)> _
    Protected m_FileName As String
    ''' <summary>
    ''' Has no DataMember attribute, so data contract serialization leaves it out and a deserialized
    ''' item starts unselected.
    ''' </summary>
    Private m_Selected As Boolean
    <System.Runtime.Serialization.DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> _
    Protected m_DiamondValidation As DiamondValidation
#End Region

#Region " Constructor "
    Public Sub New()
        MyBase.New()
    End Sub
#End Region

#Region " Properties "
    Public ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property

    ''' <summary>
    ''' Returns only the part after the last directory separator, so "C:\in\mods.txt" gives
    ''' "mods.txt". A null or empty FileName gives an empty string instead of being passed to Path.
    ''' </summary>
    Public ReadOnly Property FileNameWithoutPath() As String
        Get
            Dim result As String = String.Empty

            If Not String.IsNullOrEmpty(FileName) Then
                result = System.IO.Path.GetFileName(FileName)
            End If

            Return result
        End Get
    End Property

    Public ReadOnly Property StatusIndicatorDescription() As String
        Get
            ' Any value other than "P" or "F", including Nothing and empty, stays "Unknown".
            Dim result As String = "Unknown"

            If Not String.IsNullOrEmpty(StatusIndicator) Then
                Select Case StatusIndicator
                    Case "P"
                        result = "Preliminary"
                    Case "F"
                        result = "Final"
                End Select
            End If

            Return result
        End Get
    End Property

    Public Overloads Property Selected() As Boolean
        Get
            Return m_Selected
        End Get
        Set(ByVal value As Boolean)
            m_Selected = value
        End Set
    End Property

    Public ReadOnly Property DiamondValidation() As DiamondValidation
        Get
            ' Created on first read, so callers never receive Nothing, even when deserialization
            ' left the field unset.
            If m_DiamondValidation Is Nothing Then
                m_DiamondValidation = New DiamondValidation
            End If
            Return m_DiamondValidation
        End Get
    End Property

    Public ReadOnly Property ImportStatusDescription() As String
        Get
            Return GetEnumName(GetType(Diamond.Common.Enums.ExperienceModifications.ExperienceModificationImportStatus), ImportStatus, "ImportStatus")
        End Get
    End Property
#End Region

#Region " Methods "
    ''' <summary>
    ''' Yields "Unknown" when the integer is not a defined member of enumType. Otherwise it yields
    ''' the member's Description attribute text, falling back to the member name when the attribute
    ''' is absent.
    ''' </summary>
    Protected Function GetEnumName(ByVal enumType As System.Type, ByVal value As Integer, ByVal memberName As String) As String
        Dim result As String = "Unknown"

        If System.Enum.IsDefined(enumType, value) Then
            result = System.Enum.GetName(enumType, value)
            ' Looks up the enum member's field by the name just returned, so that field's
            ' attributes can be read.
            Dim fi As System.Reflection.FieldInfo = enumType.GetField(result)
            Dim attributes As ComponentModel.DescriptionAttribute() = CType(fi.GetCustomAttributes(GetType(ComponentModel.DescriptionAttribute), False), ComponentModel.DescriptionAttribute())
            If attributes IsNot Nothing AndAlso attributes.Length > 0 Then
                result = attributes(0).Description
            End If
        End If

        Return result
    End Function
#End Region

#Region " Serialization Privates "
    <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Whitespace-only names become Nothing so that EmitDefaultValue:=False leaves FileName out
        ' of the output.
        If String.IsNullOrWhiteSpace(m_FileName) Then
            m_FileName = Nothing
        End If
    End Sub

    <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Puts back an empty string after writing so the live object does not keep the Nothing set
        ' just before serialization.
        If m_FileName Is Nothing Then
            m_FileName = String.Empty
        End If
    End Sub

    <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' An absent FileName element leaves the field Nothing, so it is set to an empty string
        ' here.
        If m_FileName Is Nothing Then
            m_FileName = String.Empty
        End If
    End Sub
#End Region
End Class
End Namespace
