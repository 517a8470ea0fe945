' Serves as the base for file and directory nodes, storing a name, a full name and a root path,
' and converting between full names and paths relative to the root. The constructors make sure the
' root ends in a separator and turn "/" into "\" in the full name. Because of this, stripping the
' normalised root from a full name leaves the relative path. Serialisation callbacks set blank
' names to Nothing before writing so they are omitted, and set Nothing back to empty strings after
' writing or reading.
Imports System
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.FileManager

    <Serializable(), CLSCompliant(True)> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/FileManager/FileSystemInfo/")> _
    Public Class FileSystemInfo
        Inherits InsObject

#Region "Data Fields"
        <DataMemberAttribute(Name:="Name", EmitDefaultValue:=False)>
        <DataField("name")>
        Protected m_Name As String
        <DataMemberAttribute(Name:="FullName", EmitDefaultValue:=False)>
        <DataField("fullname")>
        Protected m_FullName As String
        ''' <summary>
        ''' Not marked with DataField, so unlike Name and FullName it has no column mapping and
        ''' travels only through the data contract.
        ''' </summary>
        <DataMember(Name:="RootDirectoryPath", EmitDefaultValue:=False)>
        Protected Property RootDirectoryPath As String

        ''' <summary>
        ''' The root with "/" turned into "\", as the constructor does for the full name, so it
        ''' can be compared with FullName. The root itself keeps the form it was given in.
        ''' </summary>
        Protected ReadOnly Property ComparableRootDirectoryPath As String
            Get
                Return Me.RootDirectoryPath?.Replace("/"c, "\"c)
            End Get
        End Property

        ''' <summary>
        ''' Marker that stands in for the root in relative form; RelativePath returns it and the
        ''' default property maps it back to the root.
        ''' </summary>
        Protected Const RootDirectoryRelativePath As String = "Root Directory"

#End Region

#Region "Constructor"

        'Constructor
        Public Sub New()
            MyBase.New()
        End Sub

        'Constructor
        ''' <summary>
        ''' Creates a new instance of the <see cref="FileSystemInfo" /> class.
        ''' </summary>
        Public Sub New(rootDirectoryPath As String)
            MyBase.New()
            ' A Nothing root throws here. Examples: "C:\Data" becomes "C:\Data\", while "C:/Data/"
            ' is kept as it is.
            If Not rootDirectoryPath.EndsWith("/") AndAlso Not rootDirectoryPath.EndsWith("\") Then
                rootDirectoryPath = rootDirectoryPath + "\"
            End If
            Me.RootDirectoryPath = rootDirectoryPath
        End Sub

        Public Sub New(name As String, fullName As String, rootDirectoryPath As String)
            ' Chaining first means the root is normalised before the names are stored.
            Me.New(rootDirectoryPath)
            Me.m_Name = name
            ' Assigned directly, not through SetFieldValue, so constructing an object does not go
            ' through the setter logic.
            Me.m_FullName = fullName
            ' Only the full name is normalised to backslashes. A root path given with "/" keeps
            ' it, so comparisons against the full name normalise the root first.
            Me.m_FullName = Me.m_FullName.Replace("/"c, "\"c)
        End Sub

#End Region

#Region "Properties"
        Public Property Name As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_Name, value, "Name", True)
            End Set
        End Property

        Public Property FullName As String
            Get
                Return Me.m_FullName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_FullName, value, "FullName", True)
            End Set
        End Property

        Public ReadOnly Property RelativePath As String
            Get
                ' Equal only when FullName carries the trailing separator, because the root always
                ' ends in one.
                If Me.ComparableRootDirectoryPath = Me.FullName Then
                    Return RootDirectoryRelativePath
                Else
                    ' Replace removes every occurrence of the root, not just the leading one.
                    ' Example: root "C:\Data\" with "C:\Data\docs\a.txt" gives "docs\a.txt".
                    Return Me.FullName.Replace(Me.ComparableRootDirectoryPath, String.Empty)
                End If
            End Get
        End Property

        ''' <summary>
        ''' As the default property, it lets subclasses write Me(path). It prefixes the root in the
        ''' form it was given, without turning "/" into "\".
        ''' </summary>
        Default Protected ReadOnly Property GetFullNameFromRelativePath(relativePath As String) As String
            Get
                If relativePath = RootDirectoryRelativePath Then
                    Return Me.RootDirectoryPath
                Else
                    Return Me.RootDirectoryPath + relativePath
                End If

            End Get
        End Property


#End Region

#Region "Functions"
        Public Overrides Function ToString() As String
            ' The full name is returned so the object shows as its path, e.g. in lists and
            ' debugging.
            Return Me.m_FullName
        End Function
#End Region

#Region "Internal Methods"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Blank values become Nothing so that EmitDefaultValue:=False drops them from the
            ' output.
            If String.IsNullOrWhiteSpace(Me.m_Name) Then
                Me.m_Name = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_FullName) Then
                Me.m_FullName = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Runs after writing and restores empty strings, so the in-memory object does not keep
            ' the Nothing set before serialising.
            If Me.m_Name Is Nothing Then
                Me.m_Name = String.Empty
            End If
            If Me.m_FullName Is Nothing Then
                Me.m_FullName = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Members missing from the input arrive as Nothing and are replaced with empty
            ' strings, so callers can use Name and FullName without a null check.
            If Me.m_Name Is Nothing Then
                Me.m_Name = String.Empty
            End If
            If Me.m_FullName Is Nothing Then
                Me.m_FullName = String.Empty
            End If
        End Sub


#End Region

    End Class

End Namespace
