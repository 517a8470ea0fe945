' Defines the LoadProcessingSteps messages: the request identifies a check process job by integer
' id, and the response returns one CheckProcessJob. That object has no lazy creation and no
' KnownType entry here.
Imports Diamond.Common.Services.Messages.Base
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Checks

Namespace CheckService.LoadProcessingSteps

#Region " Request Data "
    ''' <summary>
    ''' An id of 0 is omitted from the payload and arrives as 0.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckProcessJobId", EmitDefaultValue:=False)> Private m_CheckProcessJobId As Integer
#Region " Public Properties "
        ' Public Properties
        Public Property CheckProcessJobId() As Integer
            Get
                Return m_CheckProcessJobId
            End Get
            Set(ByVal Value As Integer)
                m_CheckProcessJobId = Value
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
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckProcessJob", EmitDefaultValue:=False)> Private m_CheckProcessJob As CheckProcessJob
#Region " Public Properties "
        ' Public Properties
        Public Property CheckProcessJob() As CheckProcessJob
            Get
                Return m_CheckProcessJob
            End Get
            Set(ByVal Value As CheckProcessJob)
                m_CheckProcessJob = Value
            End Set
        End Property
#End Region
    End Class
#End Region

#Region " Request "
    <MessageContract(WrapperName:="LoadProcessingSteps.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
#End Region

#Region "Response"
    <MessageContract(WrapperName:="LoadProcessingSteps.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
#End Region

End Namespace
