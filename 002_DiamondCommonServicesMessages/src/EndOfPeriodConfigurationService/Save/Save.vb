' Defines the wire contracts for saving an end-of-period configuration: the caller sends the full
' Configuration in RequestData and gets back a Boolean Result in ResponseData, each wrapped in a
' named message contract.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.EndOfPeriod

Namespace EndOfPeriodConfigurationService.Save

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing configuration is omitted entirely, so the service receives Nothing rather than
        ''' an empty object.
        ''' </summary>
        <DataMember(Name:="Configuration", EmitDefaultValue:=False)>
        Private m_Configuration As EndOfPeriod.Configuration

        Public Property Configuration As EndOfPeriod.Configuration
            Get
                Return Me.m_Configuration
            End Get
            Set(value As EndOfPeriod.Configuration)
                Me.m_Configuration = value
            End Set
        End Property

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With EmitDefaultValue False a False result is not written, so a missing element and an
        ''' explicit failure both read back as False.
        ''' </summary>
        <DataMember(Name:="Result", EmitDefaultValue:=False)>
        Private m_Result As Boolean

        Public Property Result As Boolean
            Get
                Return Me.m_Result
            End Get
            Set(value As Boolean)
                Me.m_Result = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="EndOfPeriodConfigurationService.Save.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="EndOfPeriodConfigurationService.Save.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
