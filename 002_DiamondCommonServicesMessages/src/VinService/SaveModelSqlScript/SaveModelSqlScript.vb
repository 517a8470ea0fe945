' Messages for saving a model SQL script: the request carries one ModelSQLScript, and the response
' reports whether the save worked and can return a ModelSQLScript record.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects
Imports System.ServiceModel

Namespace VinService.SaveModelSqlScript
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        'Members 
        <DataMember(Name:="SaveModel", EmitDefaultValue:=False)> Private m_SaveModel As ModelSQLScript = New ModelSQLScript

        ''' <summary>
        ''' New requests start with an empty ModelSQLScript from the field initializer. That
        ''' initializer does not run on deserialization, so a request sent with Nothing arrives with
        ''' Nothing.
        ''' </summary>
        Public Property SaveModel() As ModelSQLScript
            Get
                Return m_SaveModel
            End Get
            Set
                m_SaveModel = Value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        'Members
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> Private m_OperationSuccessful As Boolean
        <DataMember(Name:="SaveModelSqlScriptRecords", EmitDefaultValue:=False)> Private m_SaveModelSqlScriptRecords As ModelSQLScript

        ''' <summary>
        ''' False is the default and is omitted from the message; the receiver still reads False, so
        ''' absence and an explicit False look the same.
        ''' </summary>
        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set
                m_OperationSuccessful = Value
            End Set
        End Property
        Public Property SaveModelSqlScriptRecords() As ModelSQLScript
            Get
                Return m_SaveModelSqlScriptRecords
            End Get
            Set
                m_SaveModelSqlScriptRecords = Value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SaveModelSqlScript.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveModelSqlScript.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
