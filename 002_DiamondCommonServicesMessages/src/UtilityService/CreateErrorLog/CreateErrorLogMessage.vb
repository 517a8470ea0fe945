' Contracts for passing one ErrorLog object to be stored, with an empty reply. The request wraps
' the object in a single private field.
Imports Diamond.Common.Objects

Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace UtilityService.CreateErrorLog

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The element name comes from Name and not from the field's spelling, so the field can be
        ''' renamed without changing the wire format.
        ''' </summary>
        <DataMember(Name:="ErrorLog", EmitDefaultValue:=False)> _
            Private m_ErrogLog As Common.Objects.ErrorLog

        Public Property ErrorLog As Common.Objects.ErrorLog
            Get
                Return m_ErrogLog
            End Get
            Set(value As Common.Objects.ErrorLog)
                m_ErrogLog = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' No members are declared here; the reply carries only what ResponseDataBase defines.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <MessageContract(WrapperName:="CreateErrorLog.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CreateErrorLog.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
