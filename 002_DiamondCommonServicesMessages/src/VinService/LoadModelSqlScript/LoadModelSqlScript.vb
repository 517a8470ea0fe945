' Messages for loading model SQL script records: the request adds nothing to RequestDataBase, and
' the response returns ModelSQLScript objects. Request and Response wrap these in WCF message
' contracts whose wrapper names fix the body element names.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects
Imports System.ServiceModel

Namespace VinService.LoadModelSqlScript
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()>
    <KnownType(GetType(ModelSQLScript))>
    Public Class ResponseData
        Inherits ResponseDataBase

        'Member

        <DataMember(Name:="LoadModelSqlScriptRecords", EmitDefaultValue:=False)> Private m_LoadModelSqlScriptRecords As InsCollection(Of ModelSQLScript)

        ''' <summary>
        ''' Nothing is created on read, so callers must handle Nothing when no records were set; a
        ''' Nothing collection is left out of the message because EmitDefaultValue is False.
        ''' </summary>
        Public Property LoadModelSqlScriptRecords() As InsCollection(Of ModelSQLScript)
            Get
                Return m_LoadModelSqlScriptRecords
            End Get
            Set
                m_LoadModelSqlScriptRecords = Value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
    End Class

    <MessageContract(WrapperName:="LoadModelSqlScript.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadModelSqlScript.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
