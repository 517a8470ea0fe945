' Defines the request and response for reading one system data table by name. The request sends
' the table name, and the response returns the rows as a collection typed by the base class
' StaticDataObjectBase. The response's known-type method lists every concrete subclass of that
' base in its own assembly, so the serializer can write and read the actual row types.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Web.Script.Serialization
Imports System.Reflection
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects

Namespace StaticDataManager.GetSystemDataTable


    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue True writes the name even when it is Nothing, so the receiver always
        ''' gets an explicit value.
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
        ''' Starts the name as an empty string on the sending side. Deserialization does not run
        ''' this constructor, so the receiver takes whatever value was sent.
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
        ''' The serializer calls this method by the name given in the KnownType attribute. It scans
        ''' only the assembly that defines StaticDataObjectBase and keeps the concrete classes
        ''' derived from it, so a subclass defined in another assembly is not listed.
        ''' </summary>
        Private Shared Function GetKnownTypes() As List(Of Type)
            Dim types As New List(Of Type)
            Dim basetype As Type = GetType(StaticDataObjectBase)
            ' IsSubclassOf leaves out StaticDataObjectBase itself, and abstract classes are
            ' skipped because they cannot be instantiated.
            For Each objType As Type In [Assembly].GetAssembly(basetype).GetTypes().Where(Function(x) x.IsClass AndAlso Not x.IsAbstract AndAlso x.IsSubclassOf(basetype))
                types.Add(objType)
            Next

            Return types
        End Function

    End Class


    <MessageContract(WrapperName:="GetSystemDataTable.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="GetSystemDataTable.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
