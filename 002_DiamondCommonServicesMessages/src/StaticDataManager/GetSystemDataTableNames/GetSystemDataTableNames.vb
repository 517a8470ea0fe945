' Defines the message pair for listing system data table names. The request carries nothing beyond
' the shared base, and the response returns the names as a list of strings.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Web.Script.Serialization
Imports Diamond.Common.Objects

Namespace StaticDataManager.GetSystemDataTableNames


    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing list is omitted and reads back as Nothing, whereas an empty list is still
        ''' written and reads back empty.
        ''' </summary>
        <DataMember(Name:="StaticDataTableNames", EmitDefaultValue:=False)> Private m_StaticDataTableNames As List(Of String)


        Public Property StaticDataTableNames As List(Of String)
            Get
                Return m_StaticDataTableNames
            End Get
            Set(value As List(Of String))
                m_StaticDataTableNames = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="GetSystemDataTableNames.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="GetSystemDataTableNames.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
