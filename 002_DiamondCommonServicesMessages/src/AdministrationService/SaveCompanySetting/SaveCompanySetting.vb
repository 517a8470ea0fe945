' Defines the messages for saving one company setting. The request carries the CompanySetting to
' save and the response returns a CompanySetting of its own. Both data classes use the wire name
' CompanySetting and are bound to their messages as type arguments of the generic request and
' response bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveCompanySetting
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' If left Nothing, the element is not written and the service receives Nothing.
        ''' </summary>
        <DataMember(Name:="CompanySetting", EmitDefaultValue:=False)> Private m_CompanySetting As CompanySetting

        Public Property CompanySetting() As CompanySetting
            Get
                Return Me.m_CompanySetting
            End Get
            Set(value As CompanySetting)
                Me.m_CompanySetting = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Each message is deserialized on its own, so the CompanySetting received here is a
        ''' separate instance from the one sent in the request; Nothing is omitted and reads back as
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="CompanySetting", EmitDefaultValue:=False)> Private m_CompanySetting As CompanySetting

        Public Property CompanySetting() As CompanySetting
            Get
                Return Me.m_CompanySetting
            End Get
            Set(value As CompanySetting)
                Me.m_CompanySetting = value
            End Set
        End Property

    End Class


    'Declares the message body for the request message
    <MessageContract(WrapperName:="SaveCompanySetting.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the response body.
    ''' </summary>
    <MessageContract(WrapperName:="SaveCompanySetting.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
