' Defines the GetMailToInformation messages. The request names a check by integer id and the
' response returns a single CheckInfo object, which the getter creates empty when none is held, so
' readers never get Nothing.
Imports Diamond.Common.Services.Messages.Base
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace CheckService.GetMailToInformation

#Region " Request Data "
    ''' <summary>
    ''' A CheckId of 0 is the Integer default and is omitted from the payload, so the receiver sees
    ''' 0 both for an unset id and a missing one.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckId", EmitDefaultValue:=False)> Private m_CheckId As Integer
#Region " Public Properties "
        ' Public Properties
        Public Property CheckId() As Integer
            Get
                Return m_CheckId
            End Get
            Set(ByVal Value As Integer)
                m_CheckId = Value
            End Set
        End Property
#End Region

    End Class
#End Region

#Region " Response Data "
    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckInfo", EmitDefaultValue:=False)> Private m_CheckInfo As Objects.Checks.CheckInfo
#Region " Public Properties "
        ' Public Properties
        Public Property CheckInfo() As Objects.Checks.CheckInfo
            Get
                ' The type is written as Objects.Checks.CheckInfo because inside this class the
                ' bare name CheckInfo means the property. An empty instance is made whenever the
                ' field is Nothing, for example when the response left it out.
                If m_CheckInfo Is Nothing Then
                    m_CheckInfo = New Objects.Checks.CheckInfo
                End If
                Return m_CheckInfo
            End Get
            Set(ByVal Value As Objects.Checks.CheckInfo)
                m_CheckInfo = Value
            End Set
        End Property
#End Region
    End Class
#End Region

#Region " Request "
    <MessageContract(WrapperName:="GetMailToInformation.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
#End Region

#Region "Response"
    <MessageContract(WrapperName:="GetMailToInformation.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
#End Region

End Namespace
