' Contracts for asking whether the migration process is running. The request carries nothing, and
' the reply holds one Boolean flag in a protected field.
Imports System.ServiceModel
Imports System.Runtime.Serialization


Namespace UtilityService.IsMigrationProcessRunning

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written to the message, but a missing element deserializes as False, so the
        ''' flag still reads correctly.
        ''' </summary>
        <DataMember(Name:="IsRunning", EmitDefaultValue:=False)> _
        Protected m_IsRunning As Boolean

        Public Property IsRunning As Boolean
            Get
                Return m_IsRunning
            End Get
            Set(ByVal value As Boolean)
                m_IsRunning = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The request adds no fields of its own, so the call is identified by its wrapper name alone.
    ''' </summary>
    <MessageContract(WrapperName:="IsMigrationProcessRunning.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="IsMigrationProcessRunning.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
