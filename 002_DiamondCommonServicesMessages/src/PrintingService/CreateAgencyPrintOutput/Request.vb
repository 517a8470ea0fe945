' Defines the request for producing agency print output. RequestData gathers the agency, process
' date, print type, print event, print reason and an AgencyGroup, plus two Boolean switches for
' exporting and saving. Request binds this data to RequestBase under the wrapper
' CreateAgencyPrintOutput.Request. Every member omits its default value. As a result, zero ids,
' False switches, Nothing objects and zero-valued enum members never appear in the message, and
' they are read back as those same defaults.
Imports Diamond.Common.Enums.Printing
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Printing
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.CreateAgencyPrintOutput

Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
    Private m_AgencyId As Integer

    Public Property AgencyId As Integer
        Get
            Return m_AgencyId
        End Get
        Set(value As Integer)
            m_AgencyId = value
        End Set
    End Property

    <DataMember(Name:="ProcessDate", EmitDefaultValue:=False)> _
    Private m_ProcessDate As Date

    Public Property ProcessDate As Date
        Get
            Return m_ProcessDate
        End Get
        Set(value As Date)
            m_ProcessDate = value
        End Set
    End Property

    ''' <summary>
    ''' An enum member whose underlying value is 0 counts as the default and is omitted, so the
    ''' receiver cannot tell it apart from a PrintType that was never set.
    ''' </summary>
    <DataMember(Name:="PrintType", EmitDefaultValue:=False)> _
    Private m_PrintType As PrintType

    Public Property PrintType As PrintType
        Get
            Return m_PrintType
        End Get
        Set(value As PrintType)
            m_PrintType = value
        End Set
    End Property

    ''' <summary>
    ''' ShouldExport and ShouldSave are independent flags. False is never written, so the receiving
    ''' side sees False both when it was set and when it was left alone.
    ''' </summary>
    <DataMember(Name:="ShouldExport", EmitDefaultValue:=False)> _
    Private m_ShouldExport As Boolean

    Public Property ShouldExport As Boolean
        Get
            Return m_ShouldExport
        End Get
        Set(value As Boolean)
            m_ShouldExport = value
        End Set
    End Property

    ''' <summary>
    ''' This is the same AgencyGroup type that AttachAgencyForms returns, so that result can be
    ''' handed on here. A Nothing group is omitted.
    ''' </summary>
    <DataMember(Name:="AgencyGroupObject", EmitDefaultValue:=False)> _
    Private m_AgencyGroupObject As AgencyGroup

    Public Property AgencyGroupObject As AgencyGroup
        Get
            Return m_AgencyGroupObject
        End Get
        Set(value As AgencyGroup)
            m_AgencyGroupObject = value
        End Set
    End Property

    ''' <summary>
    ''' As with PrintType, a PrintEvent member with underlying value 0 is omitted from the message.
    ''' </summary>
    <DataMember(Name:="PrintEvent", EmitDefaultValue:=False)> _
    Private m_PrintEvent As Global.Diamond.Common.Enums.Printing.PrintEvent

    Public Property PrintEvent As Global.Diamond.Common.Enums.Printing.PrintEvent
        Get
            Return m_PrintEvent
        End Get
        Set(value As Global.Diamond.Common.Enums.Printing.PrintEvent)
            m_PrintEvent = value
        End Set
    End Property

    <DataMember(Name:="PrintReasonId", EmitDefaultValue:=False)> _
    Private m_PrintReasonId As Integer

    Public Property PrintReasonId() As Integer
        Get
            Return m_PrintReasonId
        End Get
        Set(value As Integer)
            m_PrintReasonId = value
        End Set
    End Property

    <DataMember(Name:="ShouldSave", EmitDefaultValue:=False)> _
    Private m_ShouldSave As Boolean

    Public Property ShouldSave() As Boolean
        Get
            Return m_ShouldSave
        End Get
        Set(ByVal value As Boolean)
            m_ShouldSave = value
        End Set
    End Property

End Class

<MessageContract(WrapperName:="CreateAgencyPrintOutput.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

End Namespace
