' Pairs a Version with a file date. ADiamondVersion holds two of these and registers them as named
' children.
Imports System.Runtime.Serialization

Namespace Objects
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AssemblyVersionInfo
        Inherits InsObject

        Public Sub New()
        End Sub

        ''' <summary>
        ''' MyClass.New runs the parameterless constructor of this exact class. Both values are then
        ''' assigned through the property setters, so SetFieldValue runs for each of them.
        ''' </summary>
        Public Sub New(ByVal version As Version, ByVal fileDate As DateTime)
            MyClass.New()
            Me.Version = version
            Me.FileDate = fileDate
        End Sub

        ''' <summary>
        ''' A Nothing Version is omitted from data-contract output and reads back as Nothing.
        ''' </summary>
        <DataMember(Name:="Version", EmitDefaultValue:=False)>
        Private m_Version As Version
        Public Property Version() As Version
            Get
                Return Me.m_Version
            End Get
            Set(ByVal value As Version)
                SetFieldValue(Of Version)(Me.m_Version, value, "Version", False)
            End Set
        End Property

        <DataMember(Name:="FileDate", EmitDefaultValue:=False)>
        Protected m_FileDate As DateTime
        Public Property FileDate() As DateTime
            Get
                Return Me.m_FileDate
            End Get
            Set(ByVal value As DateTime)
                SetFieldValue(Of DateTime)(Me.m_FileDate, value, "FileDate", True)
            End Set
        End Property
    End Class
End Namespace
