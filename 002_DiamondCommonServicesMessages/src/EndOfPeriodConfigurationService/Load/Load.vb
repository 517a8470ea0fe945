' Defines the wire contracts for loading one end-of-period configuration. The caller fills
' RequestData with a configuration id and an active-process filter and wraps it in Request. The
' service answers with a Response whose ResponseData carries the loaded Configuration. Within
' these classes only the DataMember-marked fields and the property travel, under the names given
' in their attributes, so those names, not the CLR names, must match on both ends.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.EndOfPeriod

Namespace EndOfPeriodConfigurationService.Load

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Because EmitDefaultValue is False, an id of 0 is left out of the message and reads back
        ''' as 0 on the other side.
        ''' </summary>
        <DataMember(Name:="ConfigurationId", EmitDefaultValue:=False)>
        Private m_ConfigurationId As Short

        Public Property ConfigurationId As Short
            Get
                Return Me.m_ConfigurationId
            End Get
            Set(value As Short)
                Me.m_ConfigurationId = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False)>
        Public Property ReturnOnlyActiveProcesses As Boolean

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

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

    ''' <summary>
    ''' The wrapper name becomes the body element name, so client and service must use the same
    ''' string.
    ''' </summary>
    <MessageContract(WrapperName:="EndOfPeriodConfigurationService.Load.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="EndOfPeriodConfigurationService.Load.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
