' Contracts for starting a migration run. The request names the process type and database and
' passes thread and record counts, and the reply carries one success flag. Each value is a
' protected field that the serializer reads under its Name, with a public property wrapping it.
' Every field uses EmitDefaultValue False, so zero counts, False and zero enum values are dropped
' from the message and come back as those same defaults.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace UtilityService.ProcessMigration

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The Name values, not the field names, form the wire contract, so they must stay stable
        ''' for existing callers.
        ''' </summary>
        <DataMember(Name:="Type", EmitDefaultValue:=False)>
        Protected m_Type As Common.Enums.Azure.ProcessType

        <DataMember(Name:="Database", EmitDefaultValue:=False)>
        Protected m_Database As Common.Enums.Azure.ProcessDatabase

        ''' <summary>
        ''' No range is checked here. A zero or negative thread count travels unchanged, with zero
        ''' sent as an omitted element, and the receiving code must handle it.
        ''' </summary>
        <DataMember(Name:="NumberOfThreads", EmitDefaultValue:=False)>
        Protected m_NumberOfThreads As Integer

        ''' <summary>
        ''' As with the thread count, 0 is not emitted, so the receiver cannot tell an explicit 0
        ''' from a count that was never set.
        ''' </summary>
        <DataMember(Name:="NumberOfRecords", EmitDefaultValue:=False)>
        Protected m_NumberOfRecords As Integer

        Public Property Type As Common.Enums.Azure.ProcessType
            Get
                Return m_Type
            End Get
            Set(ByVal value As Common.Enums.Azure.ProcessType)
                m_Type = value
            End Set
        End Property

        Public Property Database As Common.Enums.Azure.ProcessDatabase
            Get
                Return m_Database
            End Get
            Set(ByVal value As Common.Enums.Azure.ProcessDatabase)
                m_Database = value
            End Set
        End Property

        Public Property NumberOfThreads As Integer
            Get
                Return m_NumberOfThreads
            End Get
            Set(value As Integer)
                m_NumberOfThreads = value
            End Set
        End Property

        Public Property NumberOfRecords As Integer
            Get
                Return m_NumberOfRecords
            End Get
            Set(value As Integer)
                m_NumberOfRecords = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A failed operation leaves no element in the reply, and the caller reads the missing flag
        ''' as False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Protected m_OperationSuccessful As Boolean

        Public Property OperationSuccessful As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The request class adds nothing beyond binding RequestData to the generic base under this
    ''' wrapper name.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessMigration.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ProcessMigration.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
