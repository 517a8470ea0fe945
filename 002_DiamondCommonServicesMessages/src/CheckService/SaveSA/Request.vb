' Defines the SaveSA messages. The request carries a suspense account id, a check process job id
' and a check type id, and the response has no members of its own. Each id is an Integer with
' EmitDefaultValue False, so any id left at 0 is omitted from the payload and reads as 0 on
' arrival.
Imports Diamond.Common.Services.Messages.Base
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace CheckService.SaveSA

#Region " Request Data "
    ''' <summary>
    ''' All three ids are dropped from the payload when 0. For example, a request with only
    ''' SuspenseAccountId set sends just that member, and the receiver sees 0 for the other two.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)> Private m_SuspenseAccountId As Integer
        <System.Runtime.Serialization.DataMember(Name:="CheckProcessJobId", EmitDefaultValue:=False)> Private m_CheckProcessJobId As Integer
        <System.Runtime.Serialization.DataMember(Name:="CheckTypeId", EmitDefaultValue:=False)> Private m_CheckTypeId As Integer

#Region " Public Properties "
        ' Public Properties
        Public Property SuspenseAccountId() As Integer
            Get
                Return m_SuspenseAccountId
            End Get
            Set(ByVal value As Integer)
                m_SuspenseAccountId = value
            End Set
        End Property

        Public Property CheckProcessJobId() As Integer
            Get
                Return m_CheckProcessJobId
            End Get
            Set(ByVal value As Integer)
                m_CheckProcessJobId = value
            End Set
        End Property

        Public Property CheckTypeId() As Integer
            Get
                Return m_CheckTypeId
            End Get
            Set(ByVal value As Integer)
                m_CheckTypeId = value
            End Set
        End Property


#End Region

    End Class
#End Region

#Region " Response Data "
    ''' <summary>
    ''' The response adds no members, so any result comes only from what the base type carries.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
    End Class
#End Region

#Region " Request "
    <MessageContract(WrapperName:="SaveSA.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
#End Region

#Region "Response"
    <MessageContract(WrapperName:="SaveSA.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
#End Region

End Namespace
