' Defines the messages that import an experience modification file. RequestData carries the file
' as a single object. ResponseData reports how many records were imported and how many failed.
' Both counts omit their default, so a count of 0 is not written and is read back as 0. Request
' and Response wrap the data under the ImportRecords wrapper names.
Namespace ExperienceModificationImportService.ImportRecords
''' <summary>
''' KnownType registers ExperienceModificationFileRecord so the serializer can accept record objects
''' of that type inside the file's object graph.
''' </summary>
<System.Runtime.Serialization.DataContract()> _
<System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.ExperienceModifications.ExperienceModificationFileRecord))> _
Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region "Private Members"

    ''' <summary>
    ''' A Nothing file is left out of the message and the service receives Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="File", EmitDefaultValue:=False)> _
    Private m_File As Diamond.Common.Objects.ExperienceModifications.ExperienceModificationFile

#End Region

#Region "Public Properties"
    Public Property File() As Objects.ExperienceModifications.ExperienceModificationFile
        Get
            Return m_File
        End Get
        Set(ByVal value As Objects.ExperienceModifications.ExperienceModificationFile)
            m_File = value
        End Set
    End Property

#End Region

End Class

<System.Runtime.Serialization.DataContract()> _
Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region "Private Members"

    ''' <summary>
    ''' For example, an import with 12 successes and 0 failures writes only NumberOfImportedRecords
    ''' = 12, and the reader's NumberOfFailedRecords is 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="NumberOfImportedRecords", EmitDefaultValue:=False)> _
    Private m_NumberOfImportedRecords As Integer

    <System.Runtime.Serialization.DataMember(Name:="NumberOfFailedRecords", EmitDefaultValue:=False)> _
    Private m_NumberOfFailedRecords As Integer

#End Region

#Region "Public Properties"
    Public Property NumberOfImportedRecords() As Integer
        Get
            Return m_NumberOfImportedRecords
        End Get
        Set(ByVal value As Integer)
            m_NumberOfImportedRecords = value
        End Set
    End Property

    Public Property NumberOfFailedRecords() As Integer
        Get
            Return m_NumberOfFailedRecords
        End Get
        Set(ByVal value As Integer)
            m_NumberOfFailedRecords = value
        End Set
    End Property
#End Region

End Class

<System.ServiceModel.MessageContract(WrapperName:="ImportRecords.Request")> _
Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

End Class

<System.ServiceModel.MessageContract(WrapperName:="ImportRecords.Response")> _
Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

End Class
End Namespace
