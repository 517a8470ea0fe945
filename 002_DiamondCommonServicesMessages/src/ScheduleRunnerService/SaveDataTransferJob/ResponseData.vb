' Returns a Success flag for saving a data transfer job and defines the Request and Response
' wrappers for SaveDataTransferJob.
Namespace ScheduleRunnerService.SaveDataTransferJob
    <Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase


        Public Sub New()

        End Sub

#Region " Properties "

#Region " Success "

        ''' <summary>
        ''' False is not written under EmitDefaultValue False, so a missing Success element reads as
        ''' False, the same as a reported failure.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

#End Region

    End Class

    <ServiceModel.MessageContract(WrapperName:="SaveDataTransferJob.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub

    End Class

    <ServiceModel.MessageContract(WrapperName:="SaveDataTransferJob.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub

    End Class
End Namespace
