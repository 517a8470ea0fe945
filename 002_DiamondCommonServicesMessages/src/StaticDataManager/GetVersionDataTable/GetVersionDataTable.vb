' Defines the request and response for reading a data table by name for a given integer version
' identifier. The response returns the rows typed by StaticDataObjectBase. A known-type method
' hands the serializer every concrete subclass found in that base class's assembly, so the
' serializer can handle the actual row types inside the collection.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Web.Script.Serialization
Imports System.Reflection
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects

Namespace StaticDataManager.GetVersionDataTable

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A value of 0 is not written and reads back as 0, so an unset version cannot be told
        ''' apart from version 0.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Integer

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property
        ''' <summary>
        ''' Written even when Nothing, since EmitDefaultValue is True.
        ''' </summary>
        <DataMember(Name:="TableName", EmitDefaultValue:=True)> Private m_TableName As String

        Public Property TableName As String
            Get
                Return m_TableName
            End Get
            Set(value As String)
                m_TableName = value
            End Set
        End Property

        ''' <summary>
        ''' Deserialization skips this constructor, so the empty-string start only affects requests
        ''' built in code.
        ''' </summary>
        Public Sub New()

            'Initialization
            m_TableName = String.Empty
        End Sub

    End Class

    <DataContract()>
    <KnownType("GetKnownTypes")>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="StaticDataTable", EmitDefaultValue:=False)> Private m_StaticDataTable As InsCollection(Of StaticDataObjectBase)


        Public Property StaticDataTable As InsCollection(Of StaticDataObjectBase)
            Get
                Return m_StaticDataTable
            End Get

            Set(value As InsCollection(Of StaticDataObjectBase))
                m_StaticDataTable = value
            End Set
        End Property

        ''' <summary>
        ''' Looked up by name from the KnownType attribute and run by the serializer when it builds
        ''' its set of known types. For example, if the assembly defines one abstract subclass and
        ''' two concrete ones, only the two concrete classes are returned.
        ''' </summary>
        Private Shared Function GetKnownTypes() As List(Of Type)
            Dim types As New List(Of Type)
            Dim basetype As Type = GetType(StaticDataObjectBase)
            ' Keeps the classes that are concrete and derive from StaticDataObjectBase directly or
            ' further down. The base type itself fails IsSubclassOf.
            For Each objType As Type In [Assembly].GetAssembly(basetype).GetTypes().Where(Function(x) x.IsClass AndAlso Not x.IsAbstract AndAlso x.IsSubclassOf(basetype))
                types.Add(objType)
            Next

            Return types
        End Function
    End Class


    <MessageContract(WrapperName:="GetVersionDataTable.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="GetVersionDataTable.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
