' Request and response contracts for counting records already handled by a process. The caller
' names the process type and database through two enum fields, and the reply carries one integer
' count. The serializer works on the protected fields under their Name values, so renaming a field
' or a property leaves the wire format unchanged, while changing a Name value changes it.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace UtilityService.CountProcessedRecords

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A value equal to the enum's zero default is left out of the message, and the receiver
        ''' gets that same zero value back.
        ''' </summary>
        <DataMember(Name:="Type", EmitDefaultValue:=False)> _
        Protected m_Type As Common.Enums.Azure.ProcessType


        <DataMember(Name:="Database", EmitDefaultValue:=False)> _
        Protected m_Database As Common.Enums.Azure.ProcessDatabase

        ''' <summary>
        ''' The property only forwards to the field; the attribute on the field, not the property,
        ''' decides what is serialized.
        ''' </summary>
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
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A count of 0 is not emitted, but the receiver's field stays 0, so an empty result still
        ''' reads as zero.
        ''' </summary>
        <DataMember(Name:="RecordCount", EmitDefaultValue:=False)> _
        Protected m_RecordCount As Integer

        Public Property RecordCount As Integer
            Get
                Return m_RecordCount
            End Get
            Set(ByVal value As Integer)
                m_RecordCount = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="CountProcessedRecords.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CountProcessedRecords.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
