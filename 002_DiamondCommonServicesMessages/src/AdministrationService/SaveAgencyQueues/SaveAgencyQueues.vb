' Defines the response data and message wrappers for saving agency queues; the response reports
' the outcome with one Boolean.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.SaveAgencyQueues
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The contract name keeps the triple-c spelling, and changing it would change the wire
        ''' element. False is omitted and read back as False.
        ''' </summary>
        <DataMember(Name:="SaveSucccessFully", EmitDefaultValue:=False)> _
        Private m_SaveSucccessFully As Boolean

        Public Property SaveSucccessFully() As Boolean
            Get
                Return m_SaveSucccessFully
            End Get
            Set(ByVal Value As Boolean)
                m_SaveSucccessFully = Value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SaveAgencyQueues.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveAgencyQueues.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
